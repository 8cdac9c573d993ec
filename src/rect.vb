' A rectangle by its edges, in pixels.
Friend Structure rect
    Dim Left, Top, Right, Bottom As Integer
End Structure
