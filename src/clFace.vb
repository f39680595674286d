' Models one 3x3 face of the cube: each square holds a color, and edge squares also link to a
' neighbouring face and three square positions on it. A quarter turn cycles the colors of this
' face's eight outer squares, then cycles the three-square strips on the four neighbouring faces
' through those links. Half turns and opposite turns repeat that quarter turn.
Imports System.Drawing

Public Class clFace


#Region " Members"
    Public Squares(,) As Edge
    ''' <summary>
    ''' Set once in the constructor; turns never change it or square (1,1).
    ''' </summary>
    Public CenterColor As Colors


#End Region

#Region " Methods "
    Public Sub New(ByVal myColor As Colors)

        ' Bounds (2, 2) give indexes 0 to 2 on each axis, so nine squares.
        ReDim Squares(2, 2)
        For i As Integer = 0 To 2
            For j As Integer = 0 To 2
                Squares(i, j) = New Edge
                Squares(i, j).Color = myColor
            Next
        Next
        CenterColor = myColor

    End Sub

    ''' <summary>
    ''' Reads no state of the face; a value outside the six cases leaves drawcolor at its default,
    ''' Color.Empty.
    ''' </summary>
    Public Function GetDrawColor(ByVal mycolor As Colors) As Color
        Dim drawcolor As Color
        Select Case mycolor
            Case Colors.White
                drawcolor = Color.White
            Case Colors.Yellow
                drawcolor = Color.Yellow
            Case Colors.Red
                drawcolor = Color.Red
            Case Colors.Blue
                drawcolor = Color.Blue
            Case Colors.Green
                drawcolor = Color.Green
            Case Colors.Orange
                drawcolor = Color.Orange
        End Select

        Return drawcolor

    End Function

    Public Sub TurnLeft()


        Dim temp, temp2, temp3 As Colors
        ' Corners cycle (0,0) <- (2,0) <- (2,2) <- (0,2) <- old (0,0); saving (0,0) first keeps
        ' its color from being lost when it is overwritten.
        temp = Squares(0, 0).Color
        Squares(0, 0).Color = Squares(2, 0).Color
        Squares(2, 0).Color = Squares(2, 2).Color
        Squares(2, 2).Color = Squares(0, 2).Color
        Squares(0, 2).Color = temp
        ' Edges cycle the same way: (0,1) <- (1,0) <- (2,1) <- (1,2) <- old (0,1).
        temp = Squares(0, 1).Color
        Squares(0, 1).Color = Squares(1, 0).Color
        Squares(1, 0).Color = Squares(2, 1).Color
        Squares(2, 1).Color = Squares(1, 2).Color
        Squares(1, 2).Color = temp


        ' Each edge square's SharedFace and Triplet name three squares on an adjacent face. All
        ' three colors of (0,1)'s strip are saved because that strip is overwritten first. A
        ' NullReferenceException is thrown if SharedFace was never set on any of the four edge
        ' squares.
        temp = Squares(0, 1).SharedFace.Squares(Squares(0, 1).Triplet(0).X, Squares(0, 1).Triplet(0).Y).Color
        temp2 = Squares(0, 1).SharedFace.Squares(Squares(0, 1).Triplet(1).X, Squares(0, 1).Triplet(1).Y).Color
        temp3 = Squares(0, 1).SharedFace.Squares(Squares(0, 1).Triplet(2).X, Squares(0, 1).Triplet(2).Y).Color

        Squares(0, 1).SharedFace.Squares(Squares(0, 1).Triplet(0).X, Squares(0, 1).Triplet(0).Y).Color = Squares(1, 0).SharedFace.Squares(Squares(1, 0).Triplet(0).X, Squares(1, 0).Triplet(0).Y).Color
        Squares(0, 1).SharedFace.Squares(Squares(0, 1).Triplet(1).X, Squares(0, 1).Triplet(1).Y).Color = Squares(1, 0).SharedFace.Squares(Squares(1, 0).Triplet(1).X, Squares(1, 0).Triplet(1).Y).Color
        Squares(0, 1).SharedFace.Squares(Squares(0, 1).Triplet(2).X, Squares(0, 1).Triplet(2).Y).Color = Squares(1, 0).SharedFace.Squares(Squares(1, 0).Triplet(2).X, Squares(1, 0).Triplet(2).Y).Color

        Squares(1, 0).SharedFace.Squares(Squares(1, 0).Triplet(0).X, Squares(1, 0).Triplet(0).Y).Color = Squares(2, 1).SharedFace.Squares(Squares(2, 1).Triplet(0).X, Squares(2, 1).Triplet(0).Y).Color
        Squares(1, 0).SharedFace.Squares(Squares(1, 0).Triplet(1).X, Squares(1, 0).Triplet(1).Y).Color = Squares(2, 1).SharedFace.Squares(Squares(2, 1).Triplet(1).X, Squares(2, 1).Triplet(1).Y).Color
        Squares(1, 0).SharedFace.Squares(Squares(1, 0).Triplet(2).X, Squares(1, 0).Triplet(2).Y).Color = Squares(2, 1).SharedFace.Squares(Squares(2, 1).Triplet(2).X, Squares(2, 1).Triplet(2).Y).Color

        Squares(2, 1).SharedFace.Squares(Squares(2, 1).Triplet(0).X, Squares(2, 1).Triplet(0).Y).Color = Squares(1, 2).SharedFace.Squares(Squares(1, 2).Triplet(0).X, Squares(1, 2).Triplet(0).Y).Color
        Squares(2, 1).SharedFace.Squares(Squares(2, 1).Triplet(1).X, Squares(2, 1).Triplet(1).Y).Color = Squares(1, 2).SharedFace.Squares(Squares(1, 2).Triplet(1).X, Squares(1, 2).Triplet(1).Y).Color
        Squares(2, 1).SharedFace.Squares(Squares(2, 1).Triplet(2).X, Squares(2, 1).Triplet(2).Y).Color = Squares(1, 2).SharedFace.Squares(Squares(1, 2).Triplet(2).X, Squares(1, 2).Triplet(2).Y).Color


        ' Closes the strip cycle with the saved colors, in the same direction used for this face's
        ' own squares.
        Squares(1, 2).SharedFace.Squares(Squares(1, 2).Triplet(0).X, Squares(1, 2).Triplet(0).Y).Color = temp
        Squares(1, 2).SharedFace.Squares(Squares(1, 2).Triplet(1).X, Squares(1, 2).Triplet(1).Y).Color = temp2
        Squares(1, 2).SharedFace.Squares(Squares(1, 2).Triplet(2).X, Squares(1, 2).Triplet(2).Y).Color = temp3

    End Sub

    Public Sub TurnRight()

        ' Three quarter turns equal one quarter turn the other way, at three times the work.
        TurnLeft()
        TurnLeft()
        TurnLeft()

    End Sub

    Public Sub TurnTwice()

        ' Two quarter turns give a half turn, which is the same in either direction.
        TurnLeft()
        TurnLeft()

    End Sub

#End Region

#Region " Classes"

    Public Class Edge

        Public Color As Colors
        Friend SharedFace As clFace
        ''' <summary>
        ''' Three positions, indexes 0 to 2, into SharedFace.Squares; entries never assigned stay at
        ''' Point (0, 0).
        ''' </summary>
        Friend Triplet(2) As Point
    End Class

#End Region


End Class
