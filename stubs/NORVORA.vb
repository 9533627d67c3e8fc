' Stand-in for the maker's NORVORA library: the base form, the common controls and the image
' extensions that the signature form uses. SecurityLevel and UserLevel belong to the maker's
' sign-in and rights system, which is not rebuilt here: they are plain properties.
Namespace NORVORA
    Public Class myBaseForm
        Inherits Form

        Public Enum enumFormSecurityLevel
            CommonFunctions
        End Enum

        Public Property SecurityLevel As enumFormSecurityLevel
        Public Property UserLevel As User.UserLevelFlag
    End Class

    Public Class User
        Public Enum UserLevelFlag
            ADMIN
        End Enum
    End Class

    ''' <summary>A button that shows the text of one of the common commands.</summary>
    Public Class myCommonButton
        Inherits Button

        Public Enum enumCommonButtons
            Done
            Cancel
        End Enum

        Private _commonButtonText As enumCommonButtons
        Public Property CommonButtonText As enumCommonButtons
            Get
                Return _commonButtonText
            End Get
            Set(value As enumCommonButtons)
                _commonButtonText = value
                Text = value.ToString()
            End Set
        End Property
    End Class

    Public Class myLabel
        Inherits Label
    End Class

    Public Class myTextBox
        Inherits TextBox

        Public Property CueString As String
    End Class

    ''' <summary>A clickable picture. The maker's icons are missing art: a blank placeholder of
    ''' ImageResourceSize stands in for each.</summary>
    Public Class myPictureButton
        Inherits PictureBox

        Public Property ImageResource As J2Resources.enumImages
        Public Property ShadowSize As Size

        Private _imageResourceSize As Size
        Public Property ImageResourceSize As Size
            Get
                Return _imageResourceSize
            End Get
            Set(value As Size)
                _imageResourceSize = value
                Image = New Bitmap(value.Width, value.Height)
            End Set
        End Property
    End Class

    Public Module ImageExtensions
        ''' <summary>A new image of the rectangle's size holding that part of the source; where the
        ''' rectangle runs past the source, it stays blank.</summary>
        <Extension>
        Public Function Crop(source As Image, bounds As Rectangle) As Image
            Dim cropped As New Bitmap(bounds.Width, bounds.Height)
            Using g = Graphics.FromImage(cropped)
                g.DrawImage(source, New Rectangle(-bounds.X, -bounds.Y, source.Width, source.Height))
            End Using
            Return cropped
        End Function
    End Module
End Namespace
