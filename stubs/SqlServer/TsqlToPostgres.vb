' Turns the T-SQL that NorriFen sends into PostgreSQL, and parameter values into PostgreSQL
' parameters.
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions
Imports Npgsql
Imports NpgsqlTypes

Public Module TsqlToPostgres

    ' T-SQL functions with a different PostgreSQL spelling. Each applies after [name] quoting.
    Private ReadOnly Rewrites As (Pattern As Regex, Replacement As String)() = {
        (New Regex("\bCONVERT\s*\(\s*VARCHAR\s*\(\s*\d+\s*\)\s*,\s*([^,()]+?)\s*,\s*103\s*\)", RegexOptions.IgnoreCase), "to_char($1, 'DD/MM/YYYY')"),
        (New Regex("\bCOUNT\s*\(\s*\*\s*\)", RegexOptions.IgnoreCase), "CAST(COUNT(*) AS integer)")
    }

    ' [Name] becomes "name" (PostgreSQL's folded spelling, so plain lower-case tables match either
    ' way), and each @parameter among names becomes $n, its position there (matched without regard
    ' to case).
    Public Function Translate(sql As String, names As IList(Of String)) As String
        Dim code As New StringBuilder
        Dim i = 0
        While i < sql.Length
            Dim c = sql(i)
            Dim nextChar = If(i + 1 < sql.Length, sql(i + 1), ControlChars.NullChar)
            If c = "["c Then
                Dim j = sql.IndexOf("]"c, i + 1)
                If j < 0 Then j = sql.Length
                code.Append(""""c).Append(sql.Substring(i + 1, j - i - 1).ToLowerInvariant()).Append(""""c)
                i = j + 1
            ElseIf c = "@"c AndAlso IsWordChar(nextChar) Then
                Dim j = i + 1
                While j < sql.Length AndAlso IsWordChar(sql(j)) : j += 1 : End While
                Dim name = sql.Substring(i, j - i)
                Dim index = -1
                For k = 0 To names.Count - 1
                    If String.Equals(names(k), name, StringComparison.OrdinalIgnoreCase) Then index = k : Exit For
                Next
                code.Append(If(index >= 0, "$" & (index + 1), name))
                i = j
            Else
                code.Append(c)
                i += 1
            End If
        End While
        Dim text = code.ToString()
        For Each r In Rewrites : text = r.Pattern.Replace(text, r.Replacement) : Next
        Return text
    End Function

    Private Function IsWordChar(c As Char) As Boolean
        Return Char.IsLetterOrDigit(c) OrElse c = "_"c
    End Function

    ' "[RETIREMENT_EXEC]", "GL_DATA_SALARY" -> "retirement_exec", "gl_data_salary".
    Public Function FunctionName(procedure As String) As String
        Return procedure.Trim("["c, "]"c).ToLowerInvariant()
    End Function

    ' Every value goes as untyped text, so PostgreSQL converts it to the type that the column or
    ' function argument needs ('2025-01-25' to date, '2025' to integer), as SQL Server converts
    ' implicitly; text that does not convert fails with PostgreSQL's error.
    Public Function Parameter(value As Object) As NpgsqlParameter
        Dim text As Object = DBNull.Value
        If value IsNot Nothing Then text = Convert.ToString(value, CultureInfo.InvariantCulture)
        Return New NpgsqlParameter With {.NpgsqlDbType = NpgsqlDbType.Unknown, .Value = text}
    End Function

End Module
