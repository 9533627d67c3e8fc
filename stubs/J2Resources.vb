' Stand-in for the maker's J2Resources library: the names of its images. The art itself is
' missing, so myPictureButton shows a blank placeholder.
Namespace J2Resources
    Public Enum enumImages
        Trash
        UndoEdit
    End Enum
End Namespace
