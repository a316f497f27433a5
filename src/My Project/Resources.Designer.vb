Namespace My.Resources
    ' The project's images, blank placeholders embedded from the folder Resources as PNG files.
    Friend Module Resources
        Private Function Image(ByVal name As String) As System.Drawing.Bitmap
            Return New System.Drawing.Bitmap(GetType(Resources).Assembly.GetManifestResourceStream(name & ".png"))
        End Function

        Friend ReadOnly Property refresh() As System.Drawing.Bitmap
            Get
                Return Image("refresh")
            End Get
        End Property

        Friend ReadOnly Property del1() As System.Drawing.Bitmap
            Get
                Return Image("del1")
            End Get
        End Property

        Friend ReadOnly Property _12() As System.Drawing.Bitmap
            Get
                Return Image("12")
            End Get
        End Property

        Friend ReadOnly Property Delete() As System.Drawing.Bitmap
            Get
                Return Image("Delete")
            End Get
        End Property
    End Module
End Namespace
