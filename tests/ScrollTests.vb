''' <summary>
''' Exercises WinHscrLabel inside frmWinHscrTest and a bare HscrLabel on a plain form, checking
''' where the moving label is after timer steps. Each test counts ScrollFinished events in a handler
''' that copies a local stopRequested into the ByRef bolHide. While that flag is False a finished
''' pass puts the label back at the right edge; while it is True the label halts past the left edge.
''' Pumping for three intervals afterwards shows that no further step runs.
''' </summary>
Public Class ScrollTests

    ' frmWinHscrTest as the program starts it; Start, a finished pass, Stop, and a handler's stop.
    <Fact>
    Public Sub WinHscrTestStartScrollsAndStopHolds()
        Using form As New WinHscrTest.frmWinHscrTest()
            form.Show()
            Dim scroller = CType(form.Controls("WinHscrLabel1"), WinHscrLabel.WinHscrLabel)
            ' The scroller itself stays put; its inner lblDisplay is what moves.
            Dim label As Control = scroller.Controls("lblDisplay")
            Dim passes As Integer
            Dim stopRequested As Boolean
            AddHandler scroller.ScrollFinished,
                Sub(sender As Object, ByRef bolHide As Boolean)
                    passes += 1
                    bolHide = stopRequested
                End Sub

            CType(form.Controls("cmdStart"), Button).PerformClick()
            Assert.Equal(0, label.Left)
            Assert.True(PumpUntil(Function() label.Left <> 0))
            ' One tick moves the label 50 pixels left, from 0 to -50.
            Assert.Equal(-50, label.Left)
            Assert.True(PumpUntil(Function() passes = 1))
            ' After a pass the label re-enters at the scroller's own width.
            Assert.Equal(scroller.Width, label.Left)

            CType(form.Controls("cmdStop"), Button).PerformClick()
            Dim stoppedAt As Integer = label.Left
            Pump(3 * scroller.Interval)
            Assert.Equal(stoppedAt, label.Left)
            Assert.Equal(1, passes)

            stopRequested = True
            CType(form.Controls("cmdStart"), Button).PerformClick()
            Assert.True(PumpUntil(Function() passes = 2))
            stoppedAt = label.Left
            ' A pass ends only once the label's right edge is past the scroller's left edge.
            Assert.True(stoppedAt + label.Width < 0)
            Pump(3 * scroller.Interval)
            Assert.Equal(stoppedAt, label.Left)
            Assert.Equal(2, passes)
        End Using
    End Sub

    ' HscrLabel on a form scrolls, re-enters at the form's right edge, stops, restarts,
    ' and stops when a handler asks.
    <Fact>
    Public Sub HscrLabelScrollsReentersStopsAndRestarts()
        Using form As New Form(), label As New HscrLabel.HscrLabel()
            label.Width = 100
            label.Text = "Hello"
            form.Controls.Add(label)
            form.Show()
            Dim passes As Integer
            Dim stopRequested As Boolean
            AddHandler label.ScrollFinished,
                Sub(sender As Object, ByRef bolHide As Boolean)
                    passes += 1
                    bolHide = stopRequested
                End Sub

            label.StartScroll(60)
            Assert.Equal(60, label.Left)
            Assert.True(PumpUntil(Function() label.Left <> 60))
            ' HscrLabel also steps 50 pixels: 60 becomes 10.
            Assert.Equal(10, label.Left)
            Assert.True(PumpUntil(Function() passes = 1))
            ' HscrLabel re-enters at the parent form's client width, not at its own width.
            Assert.Equal(form.ClientSize.Width, label.Left)

            label.StopScroll()
            Pump(3 * label.interval)
            Assert.Equal(form.ClientSize.Width, label.Left)
            Assert.Equal(1, passes)

            ' Restart moves the label to the given position at once.
            label.Restart(30)
            Assert.Equal(30, label.Left)

            stopRequested = True
            label.StartScroll(0)
            Assert.True(PumpUntil(Function() passes = 2))
            ' From 0 in 50-pixel steps the label passes -50 and -100, and the pass ends at -150,
            ' the first step where Left + 100 is below zero.
            Assert.Equal(-150, label.Left)
            Pump(3 * label.interval)
            Assert.Equal(-150, label.Left)
            Assert.Equal(2, passes)
        End Using
    End Sub

End Class
