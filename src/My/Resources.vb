Namespace My.Resources

    ''' <summary>
    ''' The program's images. debt, the picture on Main, is a blank placeholder: its art is missing.
    ''' </summary>
    Friend Module Resources

        Friend ReadOnly Property debt() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(GetType(Resources).Assembly.GetManifestResourceStream("debt.png"))
            End Get
        End Property

    End Module

End Namespace
