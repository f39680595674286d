''' <summary>
''' Each job as the window runs it: a colour's radio button, then Left, Right or Scramble.
''' </summary>
Public Class FormTests

    ' Faces in the order Form1 numbers its panels: U L F R B D, nine panels each.
    Private ReadOnly solvedColors() As Color = {Color.Green, Color.Red, Color.White, Color.Orange, Color.Yellow, Color.Blue}

    ''' <summary>
    ''' Looks a panel up by its name "Pan_" plus its number, from 1 to 54; a name the form lacks
    ''' gives Nothing and the test fails with an exception, not an assertion.
    ''' </summary>
    Private Function Pan(ByVal myForm As Form1, ByVal iPanel As Integer) As Color
        Return myForm.Controls("Pan_" & iPanel.ToString).BackColor
    End Function

    ''' <summary>
    ''' Show raises the form's Load event before any panel is read; each test disposes the form
    ''' through Using.
    ''' </summary>
    Private Function ShownForm() As Form1
        Dim myForm As New Form1
        myForm.Show()
        Return myForm
    End Function

    Private Sub AssertPanels(ByVal myForm As Form1, ByVal expected As Color, ByVal ParamArray iPanels() As Integer)
        For Each iPanel As Integer In iPanels
            Assert.Equal(expected, Pan(myForm, iPanel))
        Next
    End Sub

    ''' <summary>
    ''' Panel n belongs to face (n - 1) \ 9, so panels 1 to 9 must be green, 10 to 18 red and 46 to
    ''' 54 blue.
    ''' </summary>
    Private Function IsSolved(ByVal myForm As Form1) As Boolean
        For iPanel As Integer = 1 To 54
            If Pan(myForm, iPanel) <> solvedColors((iPanel - 1) \ 9) Then Return False
        Next
        Return True
    End Function

    <Fact>
    Public Sub StartDrawsSolvedCrossAndLeftWithoutColourTurnsNothing()
        Using myForm As Form1 = ShownForm()
            Assert.True(IsSolved(myForm))
            ' These two positions pin down where the first and last panels sit in the drawn cross.
            Assert.Equal(New Point(75, 0), myForm.Controls("Pan_1").Location)
            Assert.Equal(New Point(125, 200), myForm.Controls("Pan_54").Location)
            ' With no colour chosen, Left must leave every panel as it was.
            CType(myForm.Controls("Button1"), Button).PerformClick()
            Assert.True(IsSolved(myForm))
        End Using
    End Sub

    <Fact>
    Public Sub WhiteLeftTurnsFrontAndItsRing()
        Using myForm As Form1 = ShownForm()
            CType(myForm.Controls("RadioButton2"), RadioButton).Checked = True
            CType(myForm.Controls("Button1"), Button).PerformClick()
            ' Panels 3, 6 and 9 take orange from R, 16 to 18 take green from U, 28 to 30 take blue
            ' from D, and 46, 49 and 52 take red from L; the white face only rotates, so it stays
            ' white.
            AssertPanels(myForm, Color.Orange, 3, 6, 9)
            AssertPanels(myForm, Color.Green, 16, 17, 18)
            AssertPanels(myForm, Color.Blue, 28, 29, 30)
            AssertPanels(myForm, Color.Red, 46, 49, 52)
            AssertPanels(myForm, Color.White, 19, 20, 21, 22, 23, 24, 25, 26, 27)
        End Using
    End Sub

    <Fact>
    Public Sub GreenRightTurnsTopRowsClockwise()
        Using myForm As Form1 = ShownForm()
            CType(myForm.Controls("RadioButton1"), RadioButton).Checked = True
            CType(myForm.Controls("Button2"), Button).PerformClick()
            ' Panels 10, 13 and 16 take white from F, 19, 22 and 25 take orange from R, 28, 31 and
            ' 34 take yellow from B, and 37, 40 and 43 take red from L.
            AssertPanels(myForm, Color.White, 10, 13, 16)
            AssertPanels(myForm, Color.Orange, 19, 22, 25)
            AssertPanels(myForm, Color.Yellow, 28, 31, 34)
            AssertPanels(myForm, Color.Red, 37, 40, 43)
            AssertPanels(myForm, Color.Green, 1, 2, 3, 4, 5, 6, 7, 8, 9)
        End Using
    End Sub

    <Fact>
    Public Sub ScrambleMixesStickersButKeepsCentresAndCounts()
        Using myForm As Form1 = ShownForm()
            CType(myForm.Controls("Button3"), Button).PerformClick()
            Assert.False(IsSolved(myForm))
            For iFace As Integer = 0 To 5
                ' Each face's centre panel is its fifth, iFace * 9 + 5, so face 2 is checked at
                ' panel 23.
                Assert.Equal(solvedColors(iFace), Pan(myForm, iFace * 9 + 5))
                Dim iCount As Integer = 0
                For iPanel As Integer = 1 To 54
                    If Pan(myForm, iPanel) = solvedColors(iFace) Then iCount += 1
                Next
                ' Turns only move stickers, so each colour must still fill exactly nine of the 54
                ' panels.
                Assert.Equal(9, iCount)
            Next
        End Using
    End Sub

End Class
