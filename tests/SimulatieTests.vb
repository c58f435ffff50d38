''' <summary>
''' Tests drive frmSimulatie through its buttons: in-process tests use ShownForm for a shown,
''' painted form and check its labels and screen pixels, while the Quit test runs the built program
''' under mono and clicks its window with xdotool.
''' </summary>
Public Class SimulatieTests

    Private Shared Function ShownForm() As frmSimulatie
        Dim frm As New frmSimulatie()
        frm.Show()
        ' Let the first paint happen now, or it wipes what the run draws.
        Application.DoEvents()
        Return frm
    End Function

    <Fact>
    Public Sub StartDrawsBorderAndSeedAndCountsEachRunFromZero()
        Using frm = ShownForm()
            frm.Controls("txtMaxCounter").Text = "40"
            CType(frm.Controls("btnStart"), Button).PerformClick()
            Assert.Equal("40", frm.Controls("lblCounter").Text)

            ' Copies the form's top-left 641 by 401 pixels from the screen, so the check sees what
            ' was actually drawn.
            Using shot As New Bitmap(641, 401), g = Graphics.FromImage(shot)
                g.CopyFromScreen(frm.PointToScreen(Point.Empty), Point.Empty, shot.Size)
                Assert.Equal(Color.Blue.ToArgb(), shot.GetPixel(320, 0).ToArgb())
                Assert.Equal(Color.Black.ToArgb(), shot.GetPixel(320, 200).ToArgb())
            End Using

            ' A second run to 5 must show "5", not 45, which shows that the counter restarts at
            ' zero.
            frm.Controls("txtMaxCounter").Text = "5"
            CType(frm.Controls("btnStart"), Button).PerformClick()
            Assert.Equal("5", frm.Controls("lblCounter").Text)
        End Using
        ' Pumps pending messages after disposal, so the closed window is gone before the next
        ' test.
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub StartWithEmptyFieldStartsNoRun()
        Using frm = ShownForm()
            CType(frm.Controls("btnStart"), Button).PerformClick()
            Assert.Equal("Teller", frm.Controls("lblCounter").Text)
        End Using
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub QuitEndsTheProgram()
        ' Let windows that a failed test left behind go, or xdotool may find their Quit button.
        Application.DoEvents()
        Using app = Process.Start("mono", """" & GetType(frmSimulatie).Assembly.Location & """"),
              quit = Process.Start("xdotool", "search --sync --name ^Quit$ mousemove --window %1 5 5 click 1")
            Assert.True(quit.WaitForExit(30000))
            Assert.True(app.WaitForExit(30000))
            Assert.Equal(0, app.ExitCode)
        End Using
    End Sub
End Class
