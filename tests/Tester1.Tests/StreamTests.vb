Imports System.Globalization

' The output stream built from the template, and the views of the streams.
Public Class StreamTests

    <Fact>
    Public Sub TxOnceBuildsTheStreamAndShowsItsViews()
        Using h As New Harness()
            Dim f = h.Start()
            h.Press(f.ToolBarButton1)
            h.Press(f.ToolBarButton9)
            ' The default template's send goes through convert_from_ASCII, so its readable and
            ' decimal views show the CR as "<CR>" and 13.
            Assert.Equal("123456" & vbCr, h.Received(500))
            Assert.Equal("123456<CR>", f.TextBox2.Text)
            Assert.Equal("49 50 51 52 53 54 13", f.textbox3.Text)

            f.TextBox1.Text = "<COUNTER><TOL1>"
            h.Press(f.ToolBarButton9)
            ' After one send the counter is 1, and <COUNTER> formats it with "#####0" padded to
            ' six characters. convert_from_ASCII leaves <TOL1> in place, and it is expanded later
            ' into the rest of the stream.
            Assert.Equal("     1" & ChrW(1) & """  111111    00" & vbCr, h.Received(500))
            Assert.Equal("     1<SOH>""  111111    00<CR>", f.TextBox2.Text)

            f.TextBox1.Text = ""
            h.Press(f.ToolBarButton9)
            ' An empty template sends nothing, yet the counter still goes up, reaching 3 after
            ' three sends.
            Assert.Equal("", h.Received(300))
            Assert.Equal(3, h.Counter)

            ' An emptied Increment Amount or Toledo number counts as 0.
            f.TextBox1.Text = "<COUNTER><TOL1>"
            ' Emptied increment and Toledo number boxes both count as 0, so the counter stays 3
            ' and the <TOL1> part is unchanged.
            f.TextBox7.Text = ""
            f.TextBox9.Text = ""
            h.Press(f.ToolBarButton9)
            Assert.Equal("     3" & ChrW(1) & """  111111    00" & vbCr, h.Received(500))
            Assert.Equal(3, h.Counter)
        End Using
    End Sub

    <Fact>
    Public Sub ControlNamesOfTheAsciiTableTurnIntoTheirCharactersAndBack()
        Using h As New Harness()
            Dim f = h.Start()
            Dim names As New Dictionary(Of String, Integer)
            ' After three heading lines, each tab-split row of the ASCII table gives a name in
            ' cell 1 with its code in cell 3, and a second pair in cells 5 and 7. The 34 names are
            ' the 32 control names, SPACE and DEL.
            For Each row In f.TextBox24.Text.Split({vbCrLf}, StringSplitOptions.None).Skip(3)
                Dim cells = row.Split({vbTab}, StringSplitOptions.None)
                If cells(1) <> "" Then names.Add(cells(1), CInt(cells(3)))
                If cells.Length > 7 Then names.Add(cells(5), CInt(cells(7)))
            Next
            Assert.Equal(34, names.Count)
            For Each name In names
                Assert.Equal(ChrW(name.Value), f.convert_from_ASCII("<" & name.Key & ">"))
                ' convert_to_ASCII names only codes below 32 and 127, so the SPACE character comes
                ' back as a plain space.
                Assert.Equal(If(name.Key = "SPACE", " ", "<" & name.Key & ">"), f.convert_to_ASCII(ChrW(name.Value)))
            Next
            ' String.Replace matches case, so lowercase or unknown tags pass through unchanged.
            Assert.Equal("a<b>c<cr>d", f.convert_from_ASCII("a<b>c<cr>d"))
        End Using
    End Sub

    ''' <summary>
    ''' Each counter is divided by its divisor, formatted with the invariant culture and padded to
    ''' its format's length. For example, &lt;COUNTERDP&gt; turns 350 into 350/100 = 3.5, then
    ''' "3.50", then "   3.50" at width 7. In the last row, 12345 is wider than "#0", so padding
    ''' leaves it uncut.
    ''' </summary>
    <Theory>
    <InlineData("<COUNTER>", 123, "   123")>
    <InlineData("<COUNTERZ>", 123, "000123")>
    <InlineData("<COUNTER2>", 5, " 5")>
    <InlineData("<COUNTER3>", 12, " 12")>
    <InlineData("<COUNTER4>", 123, " 123")>
    <InlineData("<COUNTER5>", 1234, " 1234")>
    <InlineData("<COUNTERDP>", 350, "   3.50")>
    <InlineData("<COUNTERDP1>", 3150, "  315.0")>
    <InlineData("<COUNTERDP3>", 3150, "  3.150")>
    <InlineData("<COUNTER2>", 12345, "12345")>
    Public Sub CounterTagsTakeTheFormatOfTheCheatSheet(ByVal tag As String, ByVal counter As Integer, ByVal expected As String)
        Using h As New Harness()
            Dim f = h.Start()
            h.Counter = counter
            Assert.Equal("[" & expected & "]", f.convert_from_ASCII("[" & tag & "]"))
        End Using
    End Sub

    <Fact>
    Public Sub DateAndTimeTagsShowNowWithSlashesInAnyCulture()
        Using h As New Harness()
            Dim f = h.Start()
            Dim culture = Threading.Thread.CurrentThread.CurrentCulture
            ' German formatting would use other separators and month names, while the invariant
            ' culture keeps slashes and English abbreviations, which are then upper-cased.
            Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
            Try
                Dim before = DateTime.Now
                Dim text = f.convert_from_ASCII("<DATELN>|<DATESN>|<DATELA>|<DATESA>|<TIMEAMPM>|<TIME>|<TIMEMIL>")
                ' Expected values are built from times taken before and after the call, so the
                ' test still passes if the minute changes during it.
                Assert.Contains(text, {Expected(before), Expected(DateTime.Now)})
            Finally
                Threading.Thread.CurrentThread.CurrentCulture = culture
            End Try
        End Using
    End Sub

    Private Shared Function Expected(ByVal t As DateTime) As String
        ' The month abbreviation is cut from a 36-letter run. The 12-hour value is (hour + 11) Mod
        ' 12 + 1, so hour 0 gives 12 and hour 13 gives 1.
        Dim month = "JANFEBMARAPRMAYJUNJULAUGSEPOCTNOVDEC".Substring(t.Month * 3 - 3, 3)
        Dim day = t.Day.ToString("00") & "/"
        Dim hour12 = ((t.Hour + 11) Mod 12 + 1).ToString("00") & ":" & t.Minute.ToString("00")
        Return t.Month.ToString("00") & "/" & day & t.Year & "|" & t.Month.ToString("00") & "/" & day & (t.Year Mod 100).ToString("00") & "|" &
            month & " " & t.Day.ToString("00") & ", " & t.Year & "|" & month & " " & t.Day.ToString("00") & "|" &
            hour12 & If(t.Hour < 12, " AM", " PM") & "|" & hour12 & "|" & t.Hour.ToString("00") & ":" & t.Minute.ToString("00")
    End Function

    <Fact>
    Public Sub TheReadableViewTurnsBackIntoTheStream()
        Using h As New Harness()
            Dim f = h.Start()
            ' All codes from 0 to 255 make the round trip. Only 0 to 31 and 127 are named and then
            ' named back, and no run of plain characters forms a tag.
            Dim stream = String.Concat(Enumerable.Range(0, 256).Select(Function(code) ChrW(code)))
            Assert.Equal(stream, f.convert_from_ASCII(f.convert_to_ASCII(stream)))
        End Using
    End Sub

    <Fact>
    Public Sub InputViewsKeepTheirLast5000Characters()
        Using h As New Harness()
            Dim f = h.Start()
            ' Each input view is expected to keep only its newest 5000 characters: adding "c" to
            ' 6000 drops all the "a"s and one "b".
            For Each view In {f.TextBox4, f.TextBox5, f.TextBox6}
                view.Text = New String("a"c, 1000) & New String("b"c, 5000)
                view.Text &= "c"
                Assert.Equal(New String("b"c, 4999) & "c", view.Text)
            Next
        End Using
    End Sub
End Class
