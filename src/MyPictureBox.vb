' The picture box of the section properties panel, into which DrawSymb draws the section's outline.
Friend Class MyPictureBox
    Inherits PictureBox
End Class
