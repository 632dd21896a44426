''' <summary>
''' Process-wide connection, credential and login strings, kept as public fields that any code can
''' overwrite.
''' </summary>
Module Configuration

    Public ConnectionStr As String = ""
    Public CFDataSource As String = ""
    Public CFDatabase As String = ""
    Public CFUser As String = ""
    Public CFPasswd As String = ""
    Public DBUser As String = ""
    Public DBPasswd As String = ""

    Public LoginUser As String = ""

#Region "Utilities"

    ''' <summary>
    ''' Returns ConnectionStr as it is, without building it from the other fields.
    ''' </summary>
    Public Function GetSqlConnString() As String
        Return ConnectionStr
    End Function

#End Region

End Module
