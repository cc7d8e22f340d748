Namespace Global

    ''' <summary>
    ''' Stand-in for the program's missing art: every image is a blank placeholder.
    ''' </summary>
    Public Class BackgroundImages

        ''' <summary>
        ''' One 16 by 16 bitmap is created when the class is first used and is shared by every
        ''' member below. All of them return this same object, so disposing it through any caller
        ''' would break every other user of these images.
        ''' </summary>
        Private Shared ReadOnly BlankImage As System.Drawing.Image = New System.Drawing.Bitmap(16, 16)

        ''' <summary>
        ''' This returns the shared bitmap rather than a new one, so repeated reads allocate nothing
        ''' and compare equal by reference.
        ''' </summary>
        Private Shared Function Blank() As System.Drawing.Image
            Return BlankImage
        End Function

        ''' <summary>
        ''' SelectBackgroundImage assigns the six printer images for choices 0 to 5. Because each of
        ''' them returns the same blank bitmap, switching between those choices changes nothing
        ''' visible.
        ''' </summary>
        Public Shared ReadOnly Property PrinterNormal As System.Drawing.Image
            Get
                Return Blank()
            End Get
        End Property

        Public Shared ReadOnly Property PrinterAnnotation As System.Drawing.Image
            Get
                Return Blank()
            End Get
        End Property

        Public Shared ReadOnly Property PrinterJournal As System.Drawing.Image
            Get
                Return Blank()
            End Get
        End Property

        Public Shared ReadOnly Property PrinterList As System.Drawing.Image
            Get
                Return Blank()
            End Get
        End Property

        Public Shared ReadOnly Property PrinterOriginal As System.Drawing.Image
            Get
                Return Blank()
            End Get
        End Property

        Public Shared ReadOnly Property PrinterTransmittal As System.Drawing.Image
            Get
                Return Blank()
            End Get
        End Property

        ''' <summary>
        ''' Background1 to Background4 return the shared blank bitmap as well.
        ''' </summary>
        Public Shared ReadOnly Property Background1 As System.Drawing.Image
            Get
                Return Blank()
            End Get
        End Property

        Public Shared ReadOnly Property Background2 As System.Drawing.Image
            Get
                Return Blank()
            End Get
        End Property

        Public Shared ReadOnly Property Background3 As System.Drawing.Image
            Get
                Return Blank()
            End Get
        End Property

        Public Shared ReadOnly Property Background4 As System.Drawing.Image
            Get
                Return Blank()
            End Get
        End Property

        ''' <summary>
        ''' This is a method rather than a property, but it gives back the same shared bitmap as the
        ''' properties above.
        ''' </summary>
        Public Shared Function RoundedBorder() As System.Drawing.Image
            Return Blank()
        End Function

    End Class

End Namespace
