' Builds a cube of six faces, each filled with one solid color, and offers three lookups that
' return the same face objects by letter, by array index or by starting color. The constructor
' creates every face before calling CreateSharedFaces, so that call can reach any of them.
Partial Public Class Cube

    Private mFaces() As clFace

    Public Sub New()
        ReDim mFaces(5)
        mFaces(0) = New clFace(Colors.White)
        mFaces(1) = New clFace(Colors.Yellow)
        mFaces(2) = New clFace(Colors.Green)
        mFaces(3) = New clFace(Colors.Blue)
        mFaces(4) = New clFace(Colors.Red)
        mFaces(5) = New clFace(Colors.Orange)

        ' Must stay after the six assignments, or array slots would still be Nothing when it runs.
        CreateSharedFaces()
    End Sub

    Public Function Faces(ByVal cFace As Char) As clFace
        Select Case cFace
            Case "F"c
                Return mFaces(0)
            Case "B"c
                Return mFaces(1)
            Case "U"c
                Return mFaces(2)
            Case "D"c
                Return mFaces(3)
            Case "L"c
                Return mFaces(4)
            Case "R"c
                Return mFaces(5)
        End Select
        ' Letters match exactly, so lowercase or any other character returns Nothing.
        Return Nothing
    End Function


    Public Function Faces(ByVal iFace As Integer) As clFace
        ' Valid indexes are 0 to 5; any other value throws IndexOutOfRangeException.
        Return mFaces(iFace)
    End Function

    Public Function Faces(ByVal cFace As Colors) As clFace
        Select Case cFace
            Case Colors.White
                Return mFaces(0)
            Case Colors.Yellow
                Return mFaces(1)
            Case Colors.Green
                Return mFaces(2)
            Case Colors.Blue
                Return mFaces(3)
            Case Colors.Red
                Return mFaces(4)
            Case Colors.Orange
                Return mFaces(5)
        End Select
        Return Nothing
    End Function


End Class
