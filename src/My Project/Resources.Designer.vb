Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' The program's images, embedded from the Resources folder as NorriFen.&lt;file name&gt;.
    ''' Header and header_3 are blank placeholders of the size their controls show.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Friend ReadOnly Property Header() As Global.System.Drawing.Bitmap
            Get
                Return LoadImage("Header.png")
            End Get
        End Property

        Friend ReadOnly Property header_3() As Global.System.Drawing.Bitmap
            Get
                Return LoadImage("header_3.png")
            End Get
        End Property

        Private Function LoadImage(ByVal fileName As String) As Global.System.Drawing.Bitmap
            Return New Global.System.Drawing.Bitmap(GetType(Resources).Assembly.GetManifestResourceStream("NorriFen." & fileName))
        End Function

    End Module

End Namespace
