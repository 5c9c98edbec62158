Namespace My.Resources

    ''' <summary>
    ''' The images of the arrow buttons and the logo, read from the files in Resources\ that the
    ''' project embeds. These files are blank placeholders.
    ''' </summary>
    Friend Module Resources

        Private Function image(ByVal name As String) As Global.System.Drawing.Bitmap
            Return New Global.System.Drawing.Bitmap(GetType(Resources).Assembly.GetManifestResourceStream(name & ".png"))
        End Function

        Friend ReadOnly Property down1() As Global.System.Drawing.Bitmap
            Get
                Return image("down1")
            End Get
        End Property

        Friend ReadOnly Property up1() As Global.System.Drawing.Bitmap
            Get
                Return image("up1")
            End Get
        End Property

        Friend ReadOnly Property PBE_Logo() As Global.System.Drawing.Bitmap
            Get
                Return image("PBE_Logo")
            End Get
        End Property
    End Module
End Namespace
