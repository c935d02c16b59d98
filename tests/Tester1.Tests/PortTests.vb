' Connect, Disconnect, receiving, sending and Auto Learn over the virtual cable.
Public Class PortTests

    ''' <summary>
    ''' Connect and Disconnect are driven through the toolbar buttons, and the test reads back which
    ''' buttons, menu entry and setting boxes each one enables or locks.
    ''' </summary>
    <Fact>
    Public Sub ConnectOpensThePortAndLocksItsSettingsAndDisconnectUndoesIt()
        Using h As New Harness()
            Dim f = h.Start()
            f.ComboBox7.SelectedItem = "1.5"
            h.Press(f.ToolBarButton1)
            ' The delay box holds seconds, so "1.5" is expected to become a Timer1 interval of
            ' 1500 milliseconds.
            Assert.Equal(1500, f.Timer1.Interval)
            Assert.Equal({False, True, True, True}, {f.ToolBarButton1.Enabled, f.ToolBarButton9.Enabled, f.ToolBarButton4.Enabled, f.ToolBarButton2.Enabled})
            Assert.True(f.MenuItem12.Enabled)
            Assert.False(f.ComboBox1.Enabled Or f.ComboBox2.Enabled Or f.ComboBox3.Enabled Or f.ComboBox4.Enabled Or f.ComboBox7.Enabled)
            h.Press(f.ToolBarButton9)
            ' With the default template, one press of button 9 sends "123456" and a carriage
            ' return, which the device end reads within half a second.
            Assert.Equal("123456" & vbCr, h.Received(500))

            ' Button 2 disconnects, and every state that Connect changed is expected to go back.
            h.Press(f.ToolBarButton2)
            Assert.Equal({True, False, False, False}, {f.ToolBarButton1.Enabled, f.ToolBarButton9.Enabled, f.ToolBarButton4.Enabled, f.ToolBarButton2.Enabled})
            Assert.True(f.ComboBox1.Enabled And f.ComboBox2.Enabled And f.ComboBox3.Enabled And f.ComboBox4.Enabled And f.ComboBox7.Enabled)
            ' After Disconnect the RS232 writer is gone, so a send reaches nothing: the raw input
            ' view shows the error text and the device end reads no byte for 300 ms.
            h.Press(f.ToolBarButton9)
            Assert.Equal("CAN'T WRITE TO PORT", f.TextBox6.Text)
            Assert.Equal("", h.Received(300))
        End Using
    End Sub

    <Fact>
    Public Sub StartAndConnectWithAPortThatIsGoneFallBackAndFail()
        Using h As New Harness()
            Dim f = h.Start()
            ' RS232.PortOpen opens "COM" & CommPort as an existing file, so once the COM1 link is
            ' deleted, Connect cannot open it.
            h.Unplug()
            h.Press(f.ToolBarButton1)
            Assert.Equal("FAILED TO OPEN PORT", f.TextBox6.Text)
            f.Close()

            ' With no port at all, the next start still applies the defaults, and Connect fails the
            ' same way.
            f = h.Start()
            ' On the second start no port file exists, so the port list is empty, yet baud, data
            ' size, parity, delay and increment still get their defaults.
            Assert.Empty(f.ComboBox1.Items)
            Assert.Equal({"1200", "8", "None", "0.5", "1"}, {f.ComboBox2.Text, f.ComboBox3.Text, f.ComboBox4.Text, f.ComboBox7.Text, f.TextBox7.Text})
            h.Press(f.ToolBarButton1)
            Assert.Equal("FAILED TO OPEN PORT", f.TextBox6.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ReceivedBytesShowAsSentByNameAndByCode()
        Using h As New Harness()
            Dim f = h.Start()
            h.Press(f.ToolBarButton1)
            h.Send("AB" & vbCr & ChrW(2) & "z")
            ' Received bytes pass from RS232's reader thread to the form through a posted event,
            ' so the test pumps the message loop until all five characters show rather than
            ' sleeping.
            Assert.True(Harness.WaitFor(Function() f.TextBox6.TextLength = 5))
            Assert.Equal("AB" & vbCr & ChrW(2) & "z", f.TextBox6.Text)
            ' The readable view names codes below 32 as convert_to_ASCII does, so CR (13) and STX
            ' (2) become tags, while the decimal view joins each code with single spaces.
            Assert.Equal("AB<CR><STX>z", f.TextBox5.Text)
            Assert.Equal("65 66 13 2 122", f.TextBox4.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TxSendsTheStreamEachDelayUntilStopTx()
        Using h As New Harness()
            Dim f = h.Start()
            ' The delay is 0.25 s, the increment 5, and <COUNTER4> right-aligns the counter in
            ' four places, so each stream is a padded number followed by CR.
            f.ComboBox7.SelectedItem = "0.25"
            f.TextBox1.Text = "<COUNTER4><CR>"
            f.TextBox7.Text = "5"
            h.Press(f.ToolBarButton1)
            h.Press(f.ToolBarButton4)
            ' About five streams fit in 1.4 s, and the range 3 to 6 allows for timer drift. The
            ' streams are expected to read 0, 5, 10 and so on, so the counter ends at five times
            ' the number of streams.
            Dim sent = h.Received(1400)
            h.Press(f.ToolBarButton10)
            Dim streams = sent.Split({vbCr}, StringSplitOptions.RemoveEmptyEntries)
            Assert.InRange(streams.Length, 3, 6)
            Assert.Equal(Enumerable.Range(0, streams.Length).Select(Function(i) CStr(i * 5).PadLeft(4)), streams)
            Assert.Equal(streams.Length * 5, h.Counter)
            ' After Stop Tx nothing more arrives for 600 ms, and the counter holds.
            Dim stopped = h.Counter
            Assert.Equal("", h.Received(600))
            Assert.Equal(stopped, h.Counter)

            ' An emptied Increment Amount adds 0, and the sending goes on.
            f.TextBox7.Text = ""
            ' With the increment box emptied, the timer keeps sending, and each stream repeats the
            ' value the counter stopped at.
            h.Press(f.ToolBarButton4)
            sent = h.Received(800)
            h.Press(f.ToolBarButton10)
            streams = sent.Split({vbCr}, StringSplitOptions.RemoveEmptyEntries)
            Assert.InRange(streams.Length, 2, 4)
            Assert.All(streams, Sub(stream) Assert.Equal(CStr(stopped).PadLeft(4), stream))
            Assert.Equal(stopped, h.Counter)
        End Using
    End Sub

    <Fact>
    Public Sub AutoLearnStepsThroughTheSettingsAndKeepsTheBest()
        Using h As New Harness()
            Dim f = h.Start()
            h.Press(f.ToolBarButton1)
            Dim steps As New List(Of String)
            ' Harness.Dialogs records each modal window the sweep opens. Only the closing message
            ' box is expected.
            Dim shown = Harness.Dialogs(
                Sub()
                    f.MenuItem12.PerformClick()
                    Assert.False(f.MenuItem12.Enabled)
                    ' Ten receive events a step: one byte at a time, each read before the next.
                    For i As Integer = 1 To 400
                        If f.MenuItem12.Enabled Then Exit For
                        If i Mod 10 = 1 Then steps.Add(f.ComboBox2.SelectedIndex & "," & f.ComboBox3.SelectedIndex & "," & f.ComboBox4.SelectedIndex)
                        Dim length = f.TextBox6.TextLength
                        h.Send("x")
                        Assert.True(Harness.WaitFor(Function() f.TextBox6.TextLength > length OrElse f.MenuItem12.Enabled))
                    Next
                End Sub)

            ' In the expected order, parity index steps fastest (0 to 2), then data-size index (0
            ' to 1), then baud index counts down from 6.
            Assert.Equal({"6,0,0", "6,0,1", "6,0,2", "6,1,0", "6,1,1", "6,1,2", "5,0,0"}, steps.Take(7))
            Assert.Equal(35, steps.Count)
            Assert.Equal("1,1,1", steps.Last())
            Assert.Equal({"baud = 19200     databits = 7     parity = Even"}, shown)
            ' After the sweep the three boxes are expected back at indices 6, 0 and 0, the
            ' combination the message names.
            Assert.Equal({6, 0, 0}, {f.ComboBox2.SelectedIndex, f.ComboBox3.SelectedIndex, f.ComboBox4.SelectedIndex})
            ' The views were cleared; the event that ended the sweep reads its byte after that.
            Assert.Equal({"120", "x", "x"}, {f.TextBox4.Text, f.TextBox5.Text, f.TextBox6.Text})
        End Using
    End Sub
End Class
