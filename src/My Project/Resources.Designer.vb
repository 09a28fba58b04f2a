' The title art is missing: MiniTitle1 is a blank placeholder of the title picture box's size.
Namespace My.Resources

    Friend Module Resources

        Friend ReadOnly Property MiniTitle1() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(527, 76)
            End Get
        End Property
    End Module
End Namespace
