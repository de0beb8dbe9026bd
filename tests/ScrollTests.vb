Public Class ScrollTests

    ' Job 1: frmWinHscrTest as the program starts it; Start, a finished pass, Stop.
    <Fact>
    Public Sub WinHscrTestStartScrollsAndStopHolds()
        Using form As New WinHscrTest.frmWinHscrTest()
            form.Show()
            Dim scroller = CType(form.Controls("WinHscrLabel1"), WinHscrLabel.WinHscrLabel)
            Dim label As Control = scroller.Controls("lblDisplay")
            Dim passes As Integer
            AddHandler scroller.ScrollFinished, Sub(sender As Object, cnt As Boolean) passes += 1

            CType(form.Controls("cmdStart"), Button).PerformClick()
            Assert.Equal(0, label.Left)
            Assert.True(PumpUntil(Function() label.Left <> 0))
            Assert.Equal(-50, label.Left)
            Assert.True(PumpUntil(Function() passes = 1))
            Assert.Equal(scroller.Width, label.Left)

            CType(form.Controls("cmdStop"), Button).PerformClick()
            Dim stoppedAt As Integer = label.Left
            Pump(3 * scroller.Interval)
            Assert.Equal(stoppedAt, label.Left)
            Assert.Equal(1, passes)
        End Using
    End Sub

    ' Job 2: HscrLabel on a form scrolls, re-enters one label width from the left, stops, restarts.
    <Fact>
    Public Sub HscrLabelScrollsReentersStopsAndRestarts()
        Using form As New Form(), label As New HscrLabel.HscrLabel()
            label.Width = 100
            label.Text = "Hello"
            form.Controls.Add(label)
            form.Show()
            Dim passes As Integer
            AddHandler label.ScrollFinished, Sub(sender As Object, cnt As Boolean) passes += 1

            label.StartScroll(60)
            Assert.Equal(60, label.Left)
            Assert.True(PumpUntil(Function() label.Left <> 60))
            Assert.Equal(10, label.Left)
            Assert.True(PumpUntil(Function() passes = 1))
            Assert.Equal(100, label.Left)

            label.StopScroll()
            Pump(3 * label.interval)
            Assert.Equal(100, label.Left)
            Assert.Equal(1, passes)

            label.Restart(30)
            Assert.Equal(30, label.Left)
        End Using
    End Sub

End Class
