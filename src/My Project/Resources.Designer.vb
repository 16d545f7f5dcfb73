Namespace My.Resources

    Friend Module Resources

        ''' <summary>
        ''' A blank placeholder image in place of the logo.
        ''' </summary>
        Friend ReadOnly Property LOGO() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(62, 62)
            End Get
        End Property
    End Module
End Namespace
