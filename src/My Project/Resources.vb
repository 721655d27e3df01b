Namespace My.Resources

    ''' <summary>
    ''' The project's resources: the picture shown in PictureBox1. nistident_cent_vec_11.png, embedded
    ''' beside this file, is a blank placeholder for the missing art.
    ''' </summary>
    Friend Module Resources

        Friend ReadOnly Property nistident_cent_vec_11() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(GetType(Resources).Assembly.GetManifestResourceStream("nistident_cent_vec_11.png"))
            End Get
        End Property

    End Module

End Namespace
