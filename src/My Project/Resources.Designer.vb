Namespace My.Resources

    ''' <summary>
    ''' The program's resources. logo_02 is a blank placeholder PNG: the art is missing.
    ''' </summary>
    Friend Module Resources

        Friend ReadOnly Property logo_02() As Global.System.Drawing.Bitmap
            Get
                Return New Global.System.Drawing.Bitmap(GetType(Resources).Assembly.GetManifestResourceStream("logo_02.png"))
            End Get
        End Property
    End Module
End Namespace
