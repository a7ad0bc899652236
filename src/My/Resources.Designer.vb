Namespace My.Resources

    ''' <summary>
    ''' The program's images, embedded in the assembly. wc3isd2 is a blank placeholder of the splash screen's size: the art is missing.
    ''' </summary>
    Friend Module Resources
        Friend ReadOnly Property wc3isd2() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(GetType(Resources).Assembly.GetManifestResourceStream("wc3isd2.png"))
            End Get
        End Property
    End Module
End Namespace
