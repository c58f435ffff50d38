''' <summary>
''' Runs a diffusion-limited aggregation simulation and draws it straight onto the form. A
''' 641-by-401 occupancy grid gets an occupied frame and an occupied seed cell at its centre. Random
''' walkers then start on free cells and take eight-direction steps until one has an occupied
''' neighbour, where it sticks and is drawn. The Start button checks the typed maximum and runs the
''' simulation. The shared counter drives both the stop condition and the label.
''' </summary>
Public Class frmSimulatie
    ''' <summary>
    ''' Counts walkers finished in the current run; DLASimulation resets it at the start of each
    ''' run.
    ''' </summary>
    Dim counter As Integer

    Sub DLASimulation(ByVal frmTst As Form, ByVal counterMax As Integer)
        Dim g As Graphics, Xpos As Short
        Dim Ypos As Short, myPen As Pen
        Dim Check As Boolean, randomDir As Integer
        ' VB array bounds are inclusive, so each axis runs from 0 to 640 and 0 to 400, matching
        ' the drawn frame coordinates.
        Dim roodPen As Pen, grid(640, 400) As Boolean
        Dim blauwPen As Pen
        Dim Xpart As Integer, Ypart As Integer
        g = frmTst.CreateGraphics()
        myPen = New Pen(Color.Black, 1)
        roodPen = New Pen(Color.Red, 1)
        Dim witPen = New Pen(Color.White, 1)
        blauwPen = New Pen(Color.Blue, 1)
        For Xpos = 0 To 640
            For Ypos = 0 To 400
                grid(Xpos, Ypos) = False
            Next
        Next

        ' draw border

        g.DrawLine(blauwPen, 0, 0, 640, 0)
        ' The frame cells are marked occupied, so walkers also stick next to the border, as well
        ' as to the cluster.
        For Xpos = 0 To 640
            grid(Xpos, 0) = True
        Next
        g.DrawLine(blauwPen, 640, 0, 640, 400)
        For Ypos = 0 To 400
            grid(640, Ypos) = True
        Next
        g.DrawLine(blauwPen, 640, 400, 0, 400)
        For Xpos = 0 To 640
            grid(Xpos, 400) = True
        Next
        g.DrawLine(blauwPen, 0, 400, 0, 0)
        For Ypos = 0 To 400
            grid(0, Ypos) = True
        Next

        ' mark center and draw

        Xpart = 320
        Ypart = 200
        g.DrawEllipse(myPen, Xpart, Ypart, 1, 1)
        ' Marks the seed at (320,200), the point every later particle aggregates around.
        grid(Xpart, Ypart) = True
        Xpos = 0
        counter = 0
        Do

            ' generate pos of particle

            Do
                ' The results fall in 0..639 and 0..399, and the loop rejects occupied frame and
                ' cluster cells, so each walker starts at x from 1 to 639 and y from 1 to 399.
                Xpart = Int(Rnd() * 640)
                Ypart = Int(Rnd() * 400)
            Loop Until grid(Xpart, Ypart) = False

            ' all steps in random walk

            While Check = False

                ' check circumference for hit

                Check = grid(Xpart + 1, Ypart) Or _
                        grid(Xpart - 1, Ypart) Or _
                        grid(Xpart + 1, Ypart + 1) Or _
                        grid(Xpart, Ypart + 1) Or _
                        grid(Xpart - 1, Ypart + 1) Or _
                        grid(Xpart + 1, Ypart - 1) Or _
                        grid(Xpart, Ypart - 1) Or _
                        grid(Xpart - 1, Ypart - 1)
                ' A walker sticks only on a free cell with at least one occupied neighbour among
                ' its eight.
                If ((Check = True) And grid(Xpart, Ypart) = False) Then
                    g.DrawEllipse(myPen, Xpart, Ypart, 1, 1)
                    grid(Xpart, Ypart) = True
                    ' Check is cleared so the next walker's While loop runs at all.
                    Check = False
                    Exit While
                End If

                ' next step in walk

                randomDir = Int(Rnd() * 8)
                ' The values 0 to 3 move along one axis and 4 to 7 move diagonally, each with
                ' probability 1/8.
                If randomDir = 0 Then
                    Xpart = Xpart + 1
                ElseIf randomDir = 1 Then
                    Xpart = Xpart - 1
                ElseIf randomDir = 2 Then
                    Ypart = Ypart + 1
                ElseIf randomDir = 3 Then
                    Ypart = Ypart - 1
                ElseIf randomDir = 4 Then
                    Xpart = Xpart + 1
                    Ypart = Ypart + 1
                ElseIf randomDir = 5 Then
                    Xpart = Xpart + 1
                    Ypart = Ypart - 1
                ElseIf randomDir = 6 Then
                    Xpart = Xpart - 1
                    Ypart = Ypart + 1
                ElseIf randomDir = 7 Then
                    Xpart = Xpart - 1
                    Ypart = Ypart - 1
                End If
                If Xpart = 0 Or Xpart = 640 Or (Ypart = 0 Or Ypart = 400) Then Exit While
            End While
            ' Walkers that reach the border are counted too; the counter starts at 0 on each
            ' Start press.
            counter += 1

            ' display particles processed

            lblCounter.Text = counter
            lblCounter.Refresh()
            lblCounter.Update()
            ' DoEvents lets the form repaint and handle clicks such as Quit during this long loop.
            Application.DoEvents()

            ' run untill max particles are processed

        Loop Until counter >= counterMax
        g.Dispose()
        myPen.Dispose()
        roodPen.Dispose()
        witPen.Dispose()
        blauwPen.Dispose()

    End Sub


    ''' <summary>
    ''' End terminates the whole application immediately, even if a simulation is running.
    ''' </summary>
    Private Sub btnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuit.Click
        End

    End Sub

    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        ' CInt throws on empty or non-numeric text, so such text starts no run.
        If Not IsNumeric(txtMaxCounter.Text) Then Exit Sub
        ' Passing Me makes the simulation draw onto this form's own surface.
        Call DLASimulation(Me, CInt(txtMaxCounter.Text))

    End Sub
End Class
