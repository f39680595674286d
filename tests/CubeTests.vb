''' <summary>
''' Catches a wrong link in Cube.CreateSharedFaces: on a real cube, turning two neighbouring
''' faces back and forth six times, (A left, B left, A right, B right) x 6, gives the start back.
''' </summary>
Public Class CubeTests

    Private Function Snapshot(ByVal myCube As Cube) As String
        Dim sState As String = ""
        For iFace As Integer = 0 To 5
            For Each mySquare As clFace.Edge In myCube.Faces(iFace).Squares
                sState &= CInt(mySquare.Color).ToString
            Next
        Next
        Return sState
    End Function

    <Fact>
    Public Sub NeighbourCommutatorHasOrderSixForEveryPair()
        Dim myCube As New Cube
        Dim sStart As String = Snapshot(myCube)
        ' Faces 0 and 1, 2 and 3, 4 and 5 are opposite; every other pair shares a side.
        For iA As Integer = 0 To 5
            For iB As Integer = iA + 1 To 5
                If iA \ 2 = iB \ 2 Then Continue For
                For iRound As Integer = 1 To 6
                    myCube.Faces(iA).TurnLeft()
                    myCube.Faces(iB).TurnLeft()
                    myCube.Faces(iA).TurnRight()
                    myCube.Faces(iB).TurnRight()
                    If iRound < 6 Then Assert.NotEqual(sStart, Snapshot(myCube))
                Next
                Assert.Equal(sStart, Snapshot(myCube))
            Next
        Next
    End Sub

End Class
