''' <summary>
''' Date conversions between what the user types and what the database takes.
''' </summary>
Module DateFunction

    ''' <summary>
    ''' Turns a Thai date typed as dd/mm/yyyy with a Buddhist-era year (25/01/2568) into the
    ''' yyyy-MM-dd text of the same Christian-era date (2025-01-25) that the procedures take. A
    ''' date that does not exist throws, and the caller shows the message.
    ''' </summary>
    Public Function ThDate2DBDate(ByVal thDate As String) As String
        Dim parts() As String = thDate.Split("/"c)
        Dim dbDate As New DateTime(CInt(parts(2)) - 543, CInt(parts(1)), CInt(parts(0)))
        Return dbDate.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)
    End Function

End Module
