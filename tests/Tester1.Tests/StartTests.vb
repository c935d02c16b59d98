Imports System.IO

' The start, the settings file, File > Save and Load, and the boxes of the main window.
Public Class StartTests

    ''' <summary>
    ''' Each Harness starts in an empty temporary folder that holds only the socat links, so the
    ''' window opens with no settings file and no saved stream.
    ''' </summary>
    <Fact>
    Public Sub StartOpensTheWindowWithDefaultsAndOpenPorts()
        Using h As New Harness()
            Dim f = h.Start()
            Assert.Equal("Valvinor Data Stream Viewer", f.Text)
            ' The COM1 link made by socat is the only port the program is expected to list, and it
            ' is selected.
            Assert.Equal({"COM1"}, f.ComboBox1.Items.Cast(Of String)())
            Assert.Equal({"COM1", "1200", "8", "None", "0.5", "1"}, {f.ComboBox1.Text, f.ComboBox2.Text, f.ComboBox3.Text, f.ComboBox4.Text, f.ComboBox7.Text, f.TextBox7.Text})
            ' With no LastStream.txt present, the expected failure text runs straight into the
            ' Saved Streams path with no separator, and that folder is created at start.
            Assert.Equal("Failed to open LastStream.txt" & h.Folder & "\Saved Streams", f.TextBox25.Text)
            Assert.True(Directory.Exists(Path.Combine(h.Folder, "Saved Streams")))
        End Using
    End Sub

    <Fact>
    Public Sub ExitSavesTheSettingsAndTheNextStartRestoresThem()
        Using h As New Harness()
            Dim f = h.Start()
            ' Settings are changed before ToolBarButton6, which is expected to save them and close
            ' the form.
            f.ComboBox2.SelectedIndex = 5
            f.ComboBox14.SelectedIndex = 4
            f.ComboBox34.SelectedIndex = 8
            f.TextBox8.Text = "4321"
            f.TextBox23.Text = "7.5"
            f.TextBox1.Text = "AB<LF>"
            f.TextBox7.Text = "3"
            f.TextBox6.Text = "received"
            h.Press(f.ToolBarButton6)
            Assert.True(f.IsDisposed)

            Dim settings = File.ReadAllLines("ComSettings.ini")
            Assert.Equal(51, settings.Length)
            Assert.Equal({"0", "5", "1", "2", "1", "2", "0", "4321"}, settings.Take(8))
            Assert.Equal("4", settings(17))
            Assert.Equal({"8", "00", "60000"}, settings.Skip(40).Take(3))
            Assert.Equal({"7.5", "AB<LF>", "3"}, settings.Skip(48))
            ' On exit the raw input view is also written to LastStream.txt, under an "Input
            ' Stream" heading.
            Dim lastStream = File.ReadAllText(Path.Combine("Saved Streams", "LastStream.txt"))
            Assert.Contains("Input Stream" & vbCrLf & "received" & vbCrLf, lastStream)

            ' A second start in the same folder is expected to read both files back. Baud index 5
            ' shows as "9600", and the saved stream fills TextBox25.
            Dim again = h.Start()
            Assert.Equal({"9600", "4321", "7.5", "AB<LF>", "3"}, {again.ComboBox2.Text, again.TextBox8.Text, again.TextBox23.Text, again.TextBox1.Text, again.TextBox7.Text})
            Assert.Equal(4, again.ComboBox14.SelectedIndex)
            Assert.Equal(8, again.ComboBox34.SelectedIndex)
            ' Line endings are made LF on both sides before comparing, so only the text is
            ' checked.
            Assert.Equal(lastStream.Replace(vbCrLf, vbLf), again.TextBox25.Text.Replace(vbCrLf, vbLf))
        End Using
    End Sub

    <Fact>
    Public Sub SaveWritesTheSixViewsToTheChosenFile()
        Using h As New Harness()
            Dim f = h.Start()
            f.TextBox6.Text = "in"
            f.TextBox5.Text = "in<CR>"
            f.TextBox4.Text = "105 110 13"
            f.TextBox2.Text = "out"
            f.textbox3.Text = "111 117 116"
            ' MenuItem10 opens a Save As dialog, and Choose types a bare name into it and presses
            ' Save, so the file is expected in Saved Streams.
            Dim shown = Harness.Dialogs(Sub() f.MenuItem10.PerformClick(), Sub(d) Harness.Choose(d, "mine.txt"))

            Assert.Equal({"Save As"}, shown)
            Dim saved = File.ReadAllText(Path.Combine("Saved Streams", "mine.txt")).Split({vbCrLf}, StringSplitOptions.None)
            Assert.EndsWith("mine.txt", saved(0))
            Assert.Equal(DateAndTime.DateString, saved(1))
            Assert.Matches("^\d\d:\d\d:\d\d$", saved(2))
            Assert.Equal({"", "", "*", "", "Input Stream", "in", "", "Input ASCII Stream", "in<CR>", "", "Input Decimal Stream", "105 110 13", "", "*",
                          "", "Output Stream ", "123456<CR>", "", "Output ASCII Stream", "out", "", "Output Decimal Stream", "111 117 116"},
                         saved.Skip(3).Take(23).Select(Function(line) If(line.StartsWith("****"), "*", line)))
        End Using
    End Sub

    <Fact>
    Public Sub SaveRefusesANameWithoutTxtOrAFileItCannotWrite()
        Using h As New Harness()
            Dim f = h.Start()
            ' Only the Save As dialog gets a file name, and any other window is simply closed. The
            ' last message is the refusal, and no .dat file appears.
            Dim shown = Harness.Dialogs(Sub() f.MenuItem10.PerformClick(), Sub(d) If d.Text = "Save As" Then Harness.Choose(d, "mine.dat"))

            Assert.Equal("File not saved!  Action may have been cancelled or the incorrect extension entered", shown.Last())
            Assert.False(File.Exists(Path.Combine("Saved Streams", "mine.dat")))

            ' A file that another program holds open is not written, and the message says so; the test
            ' answers the question whether to replace it beforehand.
            Using locked As New FileStream(Path.Combine("Saved Streams", "locked.txt"), FileMode.Create, FileAccess.Write, FileShare.None)
                f.SaveFileDialog1.OverwritePrompt = False
                shown = Harness.Dialogs(Sub() f.MenuItem10.PerformClick(), Sub(d) If d.Text = "Save As" Then Harness.Choose(d, "locked.txt"))
            End Using
            Assert.Equal("File not saved!  The file could not be written", shown.Last())
        End Using
    End Sub

    <Fact>
    Public Sub LoadShowsTheFileInANewWindow()
        Using h As New Harness()
            Dim f = h.Start()
            File.WriteAllText("stream.txt", "first" & vbLf & "second" & vbLf)
            ' MenuItem11 opens a file dialog, and the full path is typed into it. The file's LF
            ' endings are expected to come back as CRLF in the first control of a new window
            ' titled "ASCII Table".
            Dim shown = Harness.Dialogs(Sub() f.MenuItem11.PerformClick(), Sub(d) Harness.Choose(d, Path.Combine(h.Folder, "stream.txt")))

            Assert.Equal(1, shown.Count)
            Dim window = Application.OpenForms.Cast(Of Form).Single(Function(w) w.Text = "ASCII Table")
            Assert.Equal("first" & vbCrLf & "second" & vbCrLf, window.Controls(0).Text)
            window.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheInputViewsAndResetCounterZeroesTheCounter()
        Using h As New Harness()
            Dim f = h.Start()
            f.TextBox4.Text = "65"
            f.TextBox5.Text = "A"
            f.TextBox6.Text = "A"
            h.Counter = 42
            ' ToolBarButton5 clears the three input views, and ToolBarButton11 sets the counter,
            ' which Label59 shows, to 0.
            h.Press(f.ToolBarButton5)
            Assert.Equal({"", "", ""}, {f.TextBox4.Text, f.TextBox5.Text, f.TextBox6.Text})

            h.Press(f.ToolBarButton11)
            Assert.Equal(0, h.Counter)
            Assert.Equal("0", f.Label59.Text)
        End Using
    End Sub

    <Fact>
    Public Sub NumericBoxesTakeOnlyTheirKeys()
        Using h As New Harness()
            Dim f = h.Start()
            ' The keys are the digits 0 and 7, backspace, space, minus, dot and the letter a.
            ' TextBox7 takes only digits and backspace, TextBox8 also takes space, TextBox16 also
            ' takes minus and dot, and none takes the letter.
            Dim keys = "07" & ChrW(8) & " -.a"
            Assert.Equal("1110000", String.Concat(keys.Select(Function(k) If(Harness.Takes(f.TextBox7, k), "1", "0"))))
            Assert.Equal("1111000", String.Concat(keys.Select(Function(k) If(Harness.Takes(f.TextBox8, k), "1", "0"))))
            Assert.Equal("1111110", String.Concat(keys.Select(Function(k) If(Harness.Takes(f.TextBox16, k), "1", "0"))))
        End Using
    End Sub
End Class
