''' <summary>
''' Drives the FocusTextBox test form and frmTest01 through the UI helpers. Each test shows a real
''' form, moves focus or clicks buttons, and waits on the message loop with PumpUntil. Answering
''' dismisses the message boxes that a click or Close brings up and returns their texts in order.
''' Forms from ShowTest01 are closed with two OK answers so the closing boxes cannot block the run.
''' </summary>
Public Class FormTests

    ' Only the focused FocusTextBox is highlighted; the one left and TextBox1 keep their colour.
    <Fact>
    Public Sub FocusTextBoxHighlightsOnlyWhileFocused()
        Using form As New FocusTextBoxTest.frmFocusTextBoxTest()
            form.Show()
            form.Activate()
            Dim box1 As Control = form.Controls("FocusTextBox1")
            Dim box2 As Control = form.Controls("FocusTextBox2")
            Dim plain As Control = form.Controls("TextBox1")
            ' The colours are read before any focus change, so the checks compare against each
            ' box's own starting colour rather than a fixed highlight colour.
            Dim normal As Drawing.Color = box2.BackColor
            Dim plainNormal As Drawing.Color = plain.BackColor

            box1.Focus()
            ' The colour changes through focus messages, so the loop must be pumped before the
            ' highlight can be seen.
            Assert.True(PumpUntil(Function() box1.BackColor <> normal))
            Assert.Equal(normal, box2.BackColor)

            box2.Focus()
            Assert.True(PumpUntil(Function() box2.BackColor <> normal))
            Assert.Equal(normal, box1.BackColor)

            plain.Focus()
            ' Focus on the plain TextBox restores box2, and the plain box never changes colour.
            Assert.True(PumpUntil(Function() box2.BackColor = normal))
            Assert.Equal(normal, box1.BackColor)
            Assert.Equal(plainNormal, plain.BackColor)
        End Using
    End Sub

    ''' <summary>
    ''' The form is not wrapped in Using; each test closes it through Answering, which disposes it
    ''' once both boxes get OK.
    ''' </summary>
    Private Shared Function ShowTest01() As FormStandardTest.frmTest01
        Dim form As New FormStandardTest.frmTest01()
        form.Show()
        Return form
    End Function

    ' 決定 OK disables 取消 and reaches frmTest01; Cancel does neither; 取消 only asks.
    <Fact>
    Public Sub CommitAndCancelButtonsAskFirst()
        Dim form = ShowTest01()
        Dim commit = CType(form.Controls("cmdCommit"), Button)
        Dim cancel = CType(form.Controls("cmdCancel"), Button)

        Assert.Equal({"編集内容を取り消します。"}, Answering(Sub() cancel.PerformClick(), DialogResult.OK))
        Assert.True(cancel.Enabled)

        Assert.Equal({"表示内容で決定します。"}, Answering(Sub() commit.PerformClick(), DialogResult.Cancel))
        Assert.True(cancel.Enabled)

        ' The second answer is for the box that frmTest01's own cmdCommit handler shows after the
        ' confirm box.
        Assert.Equal({"表示内容で決定します。", "frmTest01側でのcmdCommitClickイベント"},
                     Answering(Sub() commit.PerformClick(), DialogResult.OK, DialogResult.OK))
        Assert.False(cancel.Enabled)

        Answering(Sub() form.Close(), DialogResult.OK, DialogResult.OK)
    End Sub

    ' Closing asks; Cancel keeps the form open, OK closes it after frmTest01's Closing handler.
    <Fact>
    Public Sub ClosingAsksAndRaisesClosing()
        Dim form = ShowTest01()

        ' Cancel on the confirm box stops the close, so the spare OK answer is never used.
        Dim texts = Answering(Sub() form.Close(), DialogResult.Cancel, DialogResult.OK)
        Assert.Equal("画面を終了します。", texts(0))
        Assert.True(form.Visible)

        Assert.Equal({"画面を終了します。", "frmTest01側でのClosingイベント"},
                     Answering(Sub() form.Close(), DialogResult.OK, DialogResult.OK))
        Assert.True(form.IsDisposed)
    End Sub

    ' Message is the status bar's text.
    <Fact>
    Public Sub MessageSetsStatusBarText()
        Dim form = ShowTest01()
        Dim bar As Control = form.Controls("sbrMessage")
        Assert.Equal("コマンド", form.Message)

        form.Message = "入力してください"
        Assert.Equal("入力してください", bar.Text)

        Answering(Sub() form.Close(), DialogResult.OK, DialogResult.OK)
    End Sub

End Class
