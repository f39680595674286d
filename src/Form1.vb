''' <summary>
''' Shows a cube as a flat net of 54 coloured panels and turns its faces from buttons and a timer.
''' CreateGuiCube builds the panels once and names them Pan_1 to Pan_54. RefreshGuiCube later finds
''' the panels by those names and repaints them from myCube. Both walk the faces in the same U, L,
''' F, R, B, D order and each face column by column, so a panel number always maps to the same
''' square. Every turn handler changes myCube first and then repaints the whole net.
''' </summary>
Public Class Form1

    Private myCube As New Cube
    ''' <summary>
    ''' Running panel number while the panels are built: the next name CreateCubePanels will assign.
    ''' </summary>
    Private iPnlCnt As Integer = 0
    ''' <summary>
    ''' Running panel number while repainting; RefreshGuiCube resets it to 1.
    ''' </summary>
    Private iRefCnt As Integer = 0
    Private myRand As New Random
   
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The panels must exist before RefreshGuiCube looks them up by name.
        CreateGuiCube()
        RefreshGuiCube()
    End Sub


    Private Sub RefreshGuiCube()
        ' Restarting at 1 lines the lookup up with the numbering CreateGuiCube used, so the face
        ' order below must match that one.
        iRefCnt = 1
        Call RefreshFace(myCube.Faces("U"c))
        Call RefreshFace(myCube.Faces("L"c))
        Call RefreshFace(myCube.Faces("F"c))
        Call RefreshFace(myCube.Faces("R"c))
        Call RefreshFace(myCube.Faces("B"c))
        Call RefreshFace(myCube.Faces("D"c))
    End Sub

    Private Sub RefreshFace(ByVal myFace As clFace)
        Dim iCol As Integer
        Dim iRow As Integer
        Dim myPanel As Panel
        ' Column outer and row inner, as in CreateCubePanels, so Pan_n lands on the same square.
        ' For example, F starts at Pan_19, and its column 1 row 2 is Pan_19 + 1*3 + 2 = Pan_24.
        For iCol = 0 To 2
            For iRow = 0 To 2
                myPanel = Me.Controls.Item("Pan_" & iRefCnt.ToString)
                myPanel.BackColor = myFace.GetDrawColor(myFace.Squares(iCol, iRow).Color)
                iRefCnt += 1
            Next
        Next
    End Sub

    Private Sub CreateGuiCube()
        iPnlCnt = 1
        ' Offsets are in square units and lay out a cross: U above F, then L, F, R and B in a row,
        ' and D below.
        Call CreateCubePanels(myCube.Faces("U"c), 3, 0)
        Call CreateCubePanels(myCube.Faces("L"c), 0, 3)
        Call CreateCubePanels(myCube.Faces("F"c), 3, 3)
        Call CreateCubePanels(myCube.Faces("R"c), 6, 3)
        Call CreateCubePanels(myCube.Faces("B"c), 9, 3)
        Call CreateCubePanels(myCube.Faces("D"c), 3, 6)
    End Sub

    Private Sub CreateCubePanels(ByVal myFace As clFace, ByVal xOff As Integer, ByVal yOff As Integer)
        Dim iPtWidth As Integer = 25
        Dim iPtHeight As Integer = 25
        Dim iCol As Integer
        Dim iRow As Integer

        Dim myPanel As Panel

        For iCol = 0 To 2
            For iRow = 0 To 2
                myPanel = New Panel
                myPanel.Name = "Pan_" & iPnlCnt.ToString
                myPanel.Width = iPtWidth
                myPanel.Height = iPtHeight
                myPanel.BorderStyle = BorderStyle.FixedSingle
                ' For example, F column 1 row 2 gives Left 3*25 + 25*1 = 100 and Top 3*25 + 25*2 =
                ' 125 pixels.
                myPanel.Left = (xOff * iPtWidth) + (iPtWidth * iCol)
                myPanel.Top = (yOff * iPtHeight) + (iPtHeight * iRow)
                myPanel.BackColor = myFace.GetDrawColor(myFace.Squares(iCol, iRow).Color)
                Me.Controls.Add(myPanel)
                iPnlCnt += 1
            Next
        Next

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' If no radio button is checked, no face turns, but the net is still repainted.
        If RadioButton1.Checked Then
            myCube.Faces(Colors.Green).TurnLeft()
        ElseIf RadioButton2.Checked Then
            myCube.Faces(Colors.White).TurnLeft()
        ElseIf RadioButton3.Checked Then
            myCube.Faces(Colors.Red).TurnLeft()
        ElseIf RadioButton4.Checked Then
            myCube.Faces(Colors.Orange).TurnLeft()
        ElseIf RadioButton5.Checked Then
            myCube.Faces(Colors.Yellow).TurnLeft()
        ElseIf RadioButton6.Checked Then
            myCube.Faces(Colors.Blue).TurnLeft()
        End If
        
        Call RefreshGuiCube()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If RadioButton1.Checked Then
            myCube.Faces(Colors.Green).TurnRight()
        ElseIf RadioButton2.Checked Then
            myCube.Faces(Colors.White).TurnRight()
        ElseIf RadioButton3.Checked Then
            myCube.Faces(Colors.Red).TurnRight()
        ElseIf RadioButton4.Checked Then
            myCube.Faces(Colors.Orange).TurnRight()
        ElseIf RadioButton5.Checked Then
            myCube.Faces(Colors.Yellow).TurnRight()
        ElseIf RadioButton6.Checked Then
            myCube.Faces(Colors.Blue).TurnRight()
        End If

        Call RefreshGuiCube()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Next(0, 6) returns 0 to 5, the same range as the Colors values.
        myCube.Faces(myRand.Next(0, 6)).TurnLeft()
        Call RefreshGuiCube()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim iCount As Integer
        ' 0 To 25 is inclusive, so this makes 26 random left turns and repaints only once at the
        ' end.
        For iCount = 0 To 25
            myCube.Faces(myRand.Next(0, 6)).TurnLeft()
        Next
        Call RefreshGuiCube()
    End Sub
End Class
