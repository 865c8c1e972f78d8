Namespace My.Resources

    ' The images of the Login form, embedded from Resources\.
    Friend Module Resources
        Private Function Image(name As String) As System.Drawing.Bitmap
            Return New System.Drawing.Bitmap(GetType(Resources).Assembly.GetManifestResourceStream("dorlavan." & name & ".png"))
        End Function

        Friend ReadOnly Property key_icon1() As System.Drawing.Bitmap
            Get
                Return Image("key_icon1")
            End Get
        End Property

        Friend ReadOnly Property user1() As System.Drawing.Bitmap
            Get
                Return Image("user1")
            End Get
        End Property
    End Module
End Namespace
