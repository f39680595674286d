Partial Public Class Cube

    ''' <summary>
    ''' Links each face's edge squares (0,1), (1,0), (2,1) and (1,2) to the neighbour across that
    ''' side of the unfolded cross that Form1 draws. Each Triplet runs clockwise around its own
    ''' face, so TurnLeft carries every sticker of a corner along together.
    ''' </summary>
    Private Sub CreateSharedFaces()
        ' Each call keys one link on an edge square given as (column, row), matching Squares(iCol,
        ' iRow); the three Points name neighbour squares the same way. All four U links read the
        ' neighbour's row 0 from column 2 down to 0, so U's square (1,2) gets F(2,0), F(1,0),
        ' F(0,0).
        SetSharedFace(Faces("U"c), 0, 1, Faces("L"c), New Point(2, 0), New Point(1, 0), New Point(0, 0))
        SetSharedFace(Faces("U"c), 1, 0, Faces("B"c), New Point(2, 0), New Point(1, 0), New Point(0, 0))
        SetSharedFace(Faces("U"c), 2, 1, Faces("R"c), New Point(2, 0), New Point(1, 0), New Point(0, 0))
        SetSharedFace(Faces("U"c), 1, 2, Faces("F"c), New Point(2, 0), New Point(1, 0), New Point(0, 0))
        ' L's links use whole columns: (2,2),(2,1),(2,0) walks B's column 2 from row 2 up to row
        ' 0, while the next three walk column 0 from row 0 down.
        SetSharedFace(Faces("L"c), 0, 1, Faces("B"c), New Point(2, 2), New Point(2, 1), New Point(2, 0))
        SetSharedFace(Faces("L"c), 1, 0, Faces("U"c), New Point(0, 0), New Point(0, 1), New Point(0, 2))
        SetSharedFace(Faces("L"c), 2, 1, Faces("F"c), New Point(0, 0), New Point(0, 1), New Point(0, 2))
        SetSharedFace(Faces("L"c), 1, 2, Faces("D"c), New Point(0, 0), New Point(0, 1), New Point(0, 2))
        ' F reaches L, U, R and D through four different strips: L's column 2 upward, U's row 2
        ' rightward, R's column 0 downward and D's row 0 leftward.
        SetSharedFace(Faces("F"c), 0, 1, Faces("L"c), New Point(2, 2), New Point(2, 1), New Point(2, 0))
        SetSharedFace(Faces("F"c), 1, 0, Faces("U"c), New Point(0, 2), New Point(1, 2), New Point(2, 2))
        SetSharedFace(Faces("F"c), 2, 1, Faces("R"c), New Point(0, 0), New Point(0, 1), New Point(0, 2))
        SetSharedFace(Faces("F"c), 1, 2, Faces("D"c), New Point(2, 0), New Point(1, 0), New Point(0, 0))
        SetSharedFace(Faces("R"c), 0, 1, Faces("F"c), New Point(2, 2), New Point(2, 1), New Point(2, 0))
        SetSharedFace(Faces("R"c), 1, 0, Faces("U"c), New Point(2, 2), New Point(2, 1), New Point(2, 0))
        SetSharedFace(Faces("R"c), 2, 1, Faces("B"c), New Point(0, 0), New Point(0, 1), New Point(0, 2))
        SetSharedFace(Faces("R"c), 1, 2, Faces("D"c), New Point(2, 2), New Point(2, 1), New Point(2, 0))
        SetSharedFace(Faces("B"c), 0, 1, Faces("R"c), New Point(2, 2), New Point(2, 1), New Point(2, 0))
        SetSharedFace(Faces("B"c), 1, 0, Faces("U"c), New Point(2, 0), New Point(1, 0), New Point(0, 0))
        SetSharedFace(Faces("B"c), 2, 1, Faces("L"c), New Point(0, 0), New Point(0, 1), New Point(0, 2))
        SetSharedFace(Faces("B"c), 1, 2, Faces("D"c), New Point(0, 2), New Point(1, 2), New Point(2, 2))
        ' All four D links read the neighbour's row 2 from column 0 to column 2.
        SetSharedFace(Faces("D"c), 0, 1, Faces("L"c), New Point(0, 2), New Point(1, 2), New Point(2, 2))
        SetSharedFace(Faces("D"c), 1, 0, Faces("F"c), New Point(0, 2), New Point(1, 2), New Point(2, 2))
        SetSharedFace(Faces("D"c), 2, 1, Faces("R"c), New Point(0, 2), New Point(1, 2), New Point(2, 2))
        SetSharedFace(Faces("D"c), 1, 2, Faces("B"c), New Point(0, 2), New Point(1, 2), New Point(2, 2))
    End Sub

    ''' <summary>
    ''' Overwrites the link on one square, so a second call for the same square and face replaces
    ''' the first. It writes Triplet slots 0 to 2 in the order given, and that order sets how
    ''' stickers pair up when a face turns.
    ''' </summary>
    Private Sub SetSharedFace(ByVal myFace As clFace, ByVal iCol As Integer, ByVal iRow As Integer, ByVal myShared As clFace, ByVal pt0 As Point, ByVal pt1 As Point, ByVal pt2 As Point)
        myFace.Squares(iCol, iRow).SharedFace = myShared
        myFace.Squares(iCol, iRow).Triplet(0) = pt0
        myFace.Squares(iCol, iRow).Triplet(1) = pt1
        myFace.Squares(iCol, iRow).Triplet(2) = pt2
    End Sub

End Class
