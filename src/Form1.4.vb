' Captures serial traffic, saves or views it as text, and tunes the port settings. Received data
' goes from _rs232's OnComm event into TextBox6 through WriteMessage, and TextBox5 and TextBox4
' are rebuilt from it; each of the three boxes is cut to its last 5000 characters. An auto-learn
' run started from MenuItem12 steps reset_port through baud, data-size and parity choices, scores
' each by OnComm events of code 2, and finally restores the best; initialize_port copies the combo
' choices into _rs232 each time. Other handlers filter keys in numeric boxes, and check_Toledo
' fills tag placeholders in a message with blocks built from the form's fields.
Imports System.IO
Imports DBComm

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    Private Sub MenuItem10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        SaveFileDialog1.Filter = "Text File (*.txt)|*.txt"
        SaveFileDialog1.InitialDirectory = SavedDirectory
        ' The proposed name is the date string followed by the hour, minute and AM/PM separated by
        ' spaces, such as "09 05 PM", in SavedDirectory.
        SaveFileDialog1.FileName = "Saved Stream " & _
                                   DateAndTime.DateString & " " & _
                                   Format(DateTime.Now, "hh mm tt")

        SaveFileDialog1.ShowDialog()

        ' ShowDialog's result is not read; the test is whether ".txt" appears anywhere in the
        ' name, ignoring case. A cancel keeps the proposed name, which lacks ".txt", so it ends in
        ' the else message.
        If SaveFileDialog1.FileName.ToLower.IndexOf(".txt") <> -1 Then
            If Not SaveStream(SaveFileDialog1.FileName) Then MsgBox("File not saved!  The file could not be written")
        Else
            MsgBox("File not saved!  Action may have been cancelled or the incorrect extension entered")
        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick a text file and shows its lines in a new non-modal window; the four-side
    ''' anchor makes the text box resize with that window.
    ''' </summary>
    Private Sub MenuItem11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem11.Click

        Dim f As New Form
        Dim t As New TextBox
        Dim i As String
        Dim str As String


        f.Size = New System.Drawing.Size(455, 480)
        t.Size = New System.Drawing.Size(450, 450)
        t.Multiline = True
        t.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top
        t.ScrollBars = ScrollBars.Both
        OpenFileDialog1.InitialDirectory = HomeDirectory
        OpenFileDialog1.Filter = "Text File (*.TXT)|*.TXT;*.txt"
        OpenFileDialog1.FileName = "Saved Stream"

        Dim result As DialogResult = OpenFileDialog1.ShowDialog()

        If result = DialogResult.OK AndAlso OpenFileDialog1.FileName <> "" Then
            Try
                ' File number 1 is also used by SaveStream; closing it in Finally frees the number
                ' for the next open, including after a read error.
                FileOpen(1, OpenFileDialog1.FileName, OpenMode.Input)
                Do While Not EOF(1)  'untuk baca sebaris
                    i = LineInput(1)  'membaca dan menyimpan dlm variable i
                    ' LineInput drops the line ending, so CrLf is added back; the text keeps a
                    ' trailing CrLf after the last line.
                    str = str & i & ControlChars.CrLf
                Loop

            Catch ex As Exception
                MsgBox("Error opening file ")
            Finally
                FileClose(1)
            End Try
        End If
        ' If the dialog is cancelled, str is never set and the window still opens with an empty
        ' box; after a read error it shows whatever lines were read.
        t.Text = str
        ' Puts the caret at the start with nothing selected.
        t.Select(0, 0)

        f.Text = "ASCII Table"
        f.StartPosition = FormStartPosition.CenterScreen
        f.Controls.Add(t)
        f.Show()
    End Sub

    ''' <summary>
    ''' Starts auto-learn: the counters begin at baud index 6, data-size index 0 and parity index 0,
    ''' and box1..box3 hold the current choices, so those come back if no trial scores above 0. The
    ''' menu item stays disabled until reset_port ends the sweep.
    ''' </summary>
    Private Sub MenuItem12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem12.Click

        MenuItem12.Enabled = False
        autolearn = True
        auto_count = 0
        good_count = 0
        baud_counter = 6
        DB_counter = 0
        parity_counter = 0
        best_counter = 0
        current_counter = 0

        box1 = ComboBox2.SelectedIndex
        box2 = ComboBox3.SelectedIndex
        box3 = ComboBox4.SelectedIndex

        ' Applies the first trial (6,0,0) and advances parity_counter to 1.
        reset_port()

    End Sub

    ''' <summary>
    ''' Opens and then closes the given port; an exception from either step gives False. It leaves
    ''' _rs232.CommPort set to the tested port.
    ''' </summary>
    Private Function IsPortAvailable(ByVal port As Integer) As Boolean
        Try
            _rs232.CommPort = port
            _rs232.PortOpen = True
            _rs232.PortOpen = False
            Return True
        Catch
            Return False
        End Try
    End Function

    Private Sub _rs232_OnComm(ByVal sender As Object, ByVal e As CommEventArgs) Handles _rs232.OnComm
        last_event = e.Event
        ' During auto-learn, each OnComm event counts toward a 10-event trial, and events of code
        ' 2 count as good.
        If autolearn Then
            auto_count = auto_count + 1
            If last_event = 2 Then
                good_count = good_count + 1
            End If
            ' After 10 events the trial is scored. The combos still hold the settings the last
            ' reset_port applied, so those are recorded when good_count beats best_counter. A tie
            ' keeps the earlier trial: scores of 4, 7 and 7 leave the second trial as best.
            If auto_count = 10 Then
                If good_count > best_counter Then
                    best_counter = good_count
                    box1 = ComboBox2.SelectedIndex
                    box2 = ComboBox3.SelectedIndex
                    box3 = ComboBox4.SelectedIndex
                End If

                good_count = 0
                auto_count = 0
                ' Starts the next trial with zeroed counts.
                reset_port()

            End If

        End If

        ' Reads until InBufferCount is 0, so everything pending is appended to TextBox6 within
        ' this one event.
        If _rs232.InBufferCount > 0 Then
            Do
                WriteMessage(_rs232.Input)
            Loop Until _rs232.InBufferCount = 0
        End If
        ' Both boxes are rebuilt from all of TextBox6, not only the new data, so they follow its
        ' 5000-character trim.
        TextBox5.Text = convert_to_ASCII(TextBox6.Text)
        TextBox4.Text = convert_to_Dec(TextBox6.Text)

    End Sub

    ''' <summary>
    ''' Applies the trial given by baud_counter, DB_counter and parity_counter, then advances them
    ''' like an odometer: parity 0..2 fastest, then data size 0..1, then the baud index downward
    ''' from 6. Errors from closing or opening the port are swallowed, so the sweep continues even
    ''' when a setting cannot be opened. It always returns True.
    ''' </summary>
    Function reset_port() As Boolean
        Try
            _rs232.PortOpen = False

        Catch e As Exception
        End Try

        ' initialize_port reads the combos, not the counters, so these selections are what reach
        ' the port.
        ComboBox2.SelectedIndex = baud_counter
        ComboBox3.SelectedIndex = DB_counter
        ComboBox4.SelectedIndex = parity_counter

        initialize_port()

        Try
            _rs232.PortOpen = True
        Catch
        End Try

        ' Example: after applying (6,1,2), parity goes to 3 and wraps to 0, DB goes to 2 and wraps
        ' to 0, and the baud index becomes 5.
        parity_counter = parity_counter + 1

        If parity_counter > 2 Then
            parity_counter = 0
            DB_counter = DB_counter + 1

            If DB_counter > 1 Then
                DB_counter = 0
                baud_counter = baud_counter - 1

                ' Baud index 0 is never applied. Reaching it ends the sweep after 36 applied
                ' trials (6 baud × 2 data × 3 parity): the best settings go back into the combos
                ' and the port, auto-learn stops and the menu item is enabled again.
                If baud_counter < 1 Then

                    ComboBox2.SelectedIndex = box1
                    ComboBox3.SelectedIndex = box2
                    ComboBox4.SelectedIndex = box3

                    initialize_port()

                    autolearn = False
                    MenuItem12.Enabled = True

                    Try

                        ' Closing and then reopening makes the restored settings take effect;
                        ' errors are ignored.
                        _rs232.PortOpen = False
                        _rs232.PortOpen = True

                    Catch e As Exception

                    End Try

                    MessageBox.Show("baud = " & CStr(ComboBox2.SelectedItem) & _
                             "     databits = " & CStr(ComboBox3.SelectedItem) & _
                             "     parity = " & CStr(ComboBox4.SelectedItem))

                    ' Clears the boxes that filled with data received under the trial settings.
                    TextBox4.Text = ""
                    TextBox5.Text = ""
                    TextBox6.Text = ""

                End If
            End If
        End If
        Return True
    End Function


    ''' <summary>
    ''' Copies the combo choices into _rs232 without opening the port; the callers open it
    ''' afterwards. It always returns True.
    ''' </summary>
    Function initialize_port() As Boolean

        ' Takes the port number from the 4th character on; text like "COM3" gives 3. With no port
        ' in the list, it is 0, which no port has, so opening it fails.
        _port = CInt(Val(Mid(ComboBox1.Text, 4)))
        _baud = CType(ComboBox2.SelectedItem, RS232.BaudRates)
        _data = CType(ComboBox3.SelectedItem, RS232.DataSizes)

        ' Parity comes from the index, not the item: 0 is Even, 1 Odd, 2 None, and any other
        ' index, including -1 for no selection, is Mark.
        Select Case ComboBox4.SelectedIndex
            Case 0
                _parity = RS232.Parities.Even
            Case 1
                _parity = RS232.Parities.Odd
            Case 2
                _parity = RS232.Parities.None
            Case Else
                _parity = RS232.Parities.Mark
        End Select

        _rs232.CommPort = _port
        _rs232.BaudRate = _baud
        _rs232.DataSize = _data
        _rs232.Parity = _parity
        ' Stop bits are fixed at one.
        _rs232.StopBit = RS232.StopBits.StopBit_1

        Return True

    End Function

    ''' <summary>
    ''' Keeps only the last 5000 characters; 5012 characters lose the first 12. Setting Text raises
    ''' TextChanged again, but the length is then exactly 5000, so the trim stops there.
    ''' </summary>
    Private Sub TextBox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged

        If TextBox4.TextLength > 5000 Then
            TextBox4.Text = TextBox4.Text.Substring(TextBox4.TextLength - 5000)
        End If
    End Sub

    ''' <summary>
    ''' Same 5000-character tail trim as TextBox4.
    ''' </summary>
    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged

        If TextBox5.TextLength > 5000 Then
            TextBox5.Text = TextBox5.Text.Substring(TextBox5.TextLength - 5000)
        End If

    End Sub

    ''' <summary>
    ''' Every received chunk reaches TextBox6 through WriteMessage, so this trim also bounds what
    ''' TextBox5 and TextBox4 are rebuilt from.
    ''' </summary>
    Private Sub TextBox6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox6.TextChanged

        If TextBox6.TextLength > 5000 Then
            TextBox6.Text = TextBox6.Text.Substring(TextBox6.TextLength - 5000)
        End If
    End Sub

    ''' <summary>
    ''' Accepts only the digits 0-9 and backspace (8); any other key is marked handled and dropped.
    ''' </summary>
    Private Sub Textbox7_KeyPress(ByVal sender As Object, _
    ByVal e As KeyPressEventArgs) Handles TextBox7.KeyPress
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            e.Handled = True
        End If
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Accepts digits, space (32) and backspace (8). The later checks clear Handled again for the
    ''' allowed keys that the range test blocked.
    ''' </summary>
    Private Sub Textbox8_KeyPress(ByVal sender As Object, _
    ByVal e As KeyPressEventArgs) Handles TextBox8.KeyPress
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            e.Handled = True
        End If
        If Asc(e.KeyChar) = 32 Then
            e.Handled = False
        End If
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Same keys as TextBox8: digits, space and backspace.
    ''' </summary>
    Private Sub Textbox9_KeyPress(ByVal sender As Object, _
    ByVal e As KeyPressEventArgs) Handles TextBox9.KeyPress
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            e.Handled = True
        End If
        If Asc(e.KeyChar) = 32 Then
            e.Handled = False
        End If
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        End If
    End Sub

    Private Sub Textbox10_KeyPress(ByVal sender As Object, _
    ByVal e As KeyPressEventArgs) Handles TextBox10.KeyPress
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            e.Handled = True
        End If
        If Asc(e.KeyChar) = 32 Then
            e.Handled = False
        End If
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        End If
    End Sub

    Private Sub Textbox11_KeyPress(ByVal sender As Object, _
    ByVal e As KeyPressEventArgs) Handles TextBox11.KeyPress
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            e.Handled = True
        End If
        If Asc(e.KeyChar) = 32 Then
            e.Handled = False
        End If
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        End If
    End Sub

    Private Sub Textbox13_KeyPress(ByVal sender As Object, _
    ByVal e As KeyPressEventArgs) Handles TextBox13.KeyPress
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            e.Handled = True
        End If
        If Asc(e.KeyChar) = 32 Then
            e.Handled = False
        End If
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        End If
    End Sub

    Private Sub Textbox14_KeyPress(ByVal sender As Object, _
    ByVal e As KeyPressEventArgs) Handles TextBox14.KeyPress
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            e.Handled = True
        End If
        If Asc(e.KeyChar) = 32 Then
            e.Handled = False
        End If
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        End If
    End Sub

    Private Sub Textbox15_KeyPress(ByVal sender As Object, _
    ByVal e As KeyPressEventArgs) Handles TextBox15.KeyPress
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            e.Handled = True
        End If
        If Asc(e.KeyChar) = 32 Then
            e.Handled = False
        End If
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Accepts digits, space, backspace, minus (45) and period (46); TextBox17 to TextBox23 use the
    ''' same set.
    ''' </summary>
    Private Sub Textbox16_KeyPress(ByVal sender As Object, _
    ByVal e As KeyPressEventArgs) Handles TextBox16.KeyPress
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            e.Handled = True
        End If
        If Asc(e.KeyChar) = 32 Then
            e.Handled = False
        End If
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        End If
        If Asc(e.KeyChar) = 45 Then
            e.Handled = False
        End If
        If Asc(e.KeyChar) = 46 Then
            e.Handled = False
        End If
    End Sub

    Private Sub Textbox17_KeyPress(ByVal sender As Object, _
    ByVal e As KeyPressEventArgs) Handles TextBox17.KeyPress
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            e.Handled = True
        End If
        If Asc(e.KeyChar) = 32 Then
            e.Handled = False
        End If
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        End If
        If Asc(e.KeyChar) = 45 Then
            e.Handled = False
        End If
        If Asc(e.KeyChar) = 46 Then
            e.Handled = False
        End If
    End Sub

    Private Sub Textbox18_KeyPress(ByVal sender As Object, _
    ByVal e As KeyPressEventArgs) Handles TextBox18.KeyPress
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            e.Handled = True
        End If
        If Asc(e.KeyChar) = 32 Then
            e.Handled = False
        End If
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        End If
        If Asc(e.KeyChar) = 45 Then
            e.Handled = False
        End If
        If Asc(e.KeyChar) = 46 Then
            e.Handled = False
        End If
    End Sub

    Private Sub Textbox19_KeyPress(ByVal sender As Object, _
    ByVal e As KeyPressEventArgs) Handles TextBox19.KeyPress
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            e.Handled = True
        End If
        If Asc(e.KeyChar) = 32 Then
            e.Handled = False
        End If
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        End If
        If Asc(e.KeyChar) = 45 Then
            e.Handled = False
        End If
        If Asc(e.KeyChar) = 46 Then
            e.Handled = False
        End If
    End Sub

    Private Sub Textbox20_KeyPress(ByVal sender As Object, _
    ByVal e As KeyPressEventArgs) Handles TextBox20.KeyPress
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            e.Handled = True
        End If
        If Asc(e.KeyChar) = 32 Then
            e.Handled = False
        End If
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        End If
        If Asc(e.KeyChar) = 45 Then
            e.Handled = False
        End If
        If Asc(e.KeyChar) = 46 Then
            e.Handled = False
        End If
    End Sub

    Private Sub Textbox21_KeyPress(ByVal sender As Object, _
    ByVal e As KeyPressEventArgs) Handles TextBox21.KeyPress
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            e.Handled = True
        End If
        If Asc(e.KeyChar) = 32 Then
            e.Handled = False
        End If
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        End If
        If Asc(e.KeyChar) = 45 Then
            e.Handled = False
        End If
        If Asc(e.KeyChar) = 46 Then
            e.Handled = False
        End If
    End Sub

    Private Sub Textbox22_KeyPress(ByVal sender As Object, _
    ByVal e As KeyPressEventArgs) Handles TextBox22.KeyPress
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            e.Handled = True
        End If
        If Asc(e.KeyChar) = 32 Then
            e.Handled = False
        End If
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        End If
        If Asc(e.KeyChar) = 45 Then
            e.Handled = False
        End If
        If Asc(e.KeyChar) = 46 Then
            e.Handled = False
        End If
    End Sub

    Private Sub Textbox23_KeyPress(ByVal sender As Object, _
    ByVal e As KeyPressEventArgs) Handles TextBox23.KeyPress
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            e.Handled = True
        End If
        If Asc(e.KeyChar) = 32 Then
            e.Handled = False
        End If
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        End If
        If Asc(e.KeyChar) = 45 Then
            e.Handled = False
        End If
        If Asc(e.KeyChar) = 46 Then
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Writes a report to location through file number 1, replacing any file there. It holds the
    ''' path, date and time, then the three input boxes (TextBox6 raw, TextBox5 ASCII, TextBox4
    ''' decimal) and the three output boxes (TextBox1 to textbox3). It returns False on any
    ''' exception, and Finally closes the file in both cases.
    ''' </summary>
    Private Function SaveStream(ByVal location As String) As Boolean
        Dim success As Boolean = True
        Dim sstr As String
        Try
            FileOpen(1, location, OpenMode.Output)
            sstr = location & ControlChars.CrLf & _
                  DateAndTime.DateString & ControlChars.CrLf & _
                  DateAndTime.TimeString & _
                  ControlChars.CrLf & ControlChars.CrLf & ControlChars.CrLf & _
                  "************************************************************" & ControlChars.CrLf & ControlChars.CrLf & _
                  "Input Stream" & ControlChars.CrLf & _
                  TextBox6.Text & ControlChars.CrLf & ControlChars.CrLf & _
                  "Input ASCII Stream" & ControlChars.CrLf & _
                  TextBox5.Text & ControlChars.CrLf & ControlChars.CrLf & _
                  "Input Decimal Stream" & ControlChars.CrLf & _
                  TextBox4.Text & ControlChars.CrLf & ControlChars.CrLf & _
                  "************************************************************" & ControlChars.CrLf & ControlChars.CrLf & _
                  "Output Stream " & ControlChars.CrLf & _
                  TextBox1.Text & ControlChars.CrLf & ControlChars.CrLf & _
                  "Output ASCII Stream" & ControlChars.CrLf & _
                  TextBox2.Text & ControlChars.CrLf & ControlChars.CrLf & _
                  "Output Decimal Stream" & ControlChars.CrLf & _
                  textbox3.Text & ControlChars.CrLf & ControlChars.CrLf

            ' PrintLine adds one more line break after the text.
            PrintLine(1, sstr)
        Catch e As Exception
            success = False
        Finally
            FileClose(1)
        End Try
        Return success
    End Function

    ''' <summary>
    ''' All eight blocks are built before any tag is replaced. An empty numeric box counts as 0.
    ''' </summary>
    Function check_Toledo(ByVal MStr As String) As String
        ' Builds eight fixed-layout blocks from the form fields and puts them in place of matching
        ' tags in MStr; text without tags comes back unchanged.
        Dim TEMP_STR As String = MStr
        Dim TOL1 As String
        Dim TOL2 As String
        Dim TOL3 As String
        Dim TOL5 As String
        Dim XTOL1 As String
        Dim XTOL2 As String
        Dim XTOL3 As String
        Dim XTOL4 As String

        ' A TOL block is a lead Chr(1), Chr(2), Chr(3) or Chr(5), one character from one combo,
        ' two from another, two numbers each formatted to at least two digits and right-aligned in
        ' 6, and a closing Chr(13). Example: "7" and "150" give "    07" and "   150", 17
        ' characters in all. Each combo's text must be at least as long as the part taken, or
        ' Substring throws.
        TOL1 = Chr(1) & _
        ComboBox5.Text.Substring(0, 1) & _
        ComboBox8.Text.Substring(0, 2) & _
        (Format(CInt(Val(TextBox8.Text)), "####00")).PadLeft(6) & _
        (Format(CInt(Val(TextBox9.Text)), "####00")).PadLeft(6) & Chr(13)

        TOL2 = Chr(2) & _
        ComboBox10.Text.Substring(0, 1) & _
        ComboBox9.Text.Substring(0, 2) & _
        (Format(CInt(Val(TextBox11.Text)), "####00")).PadLeft(6) & _
        (Format(CInt(Val(TextBox10.Text)), "####00")).PadLeft(6) & Chr(13)

        TOL3 = Chr(3) & _
        ComboBox12.Text.Substring(0, 1) & _
        ComboBox11.Text.Substring(0, 2) & _
        (Format(CInt(Val(TextBox13.Text)), "####00")).PadLeft(6) & _
        (Format(CInt(Val(TextBox12.Text)), "####00")).PadLeft(6) & Chr(13)

        TOL5 = Chr(5) & _
        ComboBox14.Text.Substring(0, 1) & _
        ComboBox13.Text.Substring(0, 2) & _
        (Format(CInt(Val(TextBox15.Text)), "####00")).PadLeft(6) & _
        (Format(CInt(Val(TextBox14.Text)), "####00")).PadLeft(6) & Chr(13)

        ' An XTOL block is Chr(2) and five single characters, then two text boxes taken as typed,
        ' not parsed, right-aligned in 9 and 8. PadLeft never truncates, so longer text is kept
        ' whole. These blocks have no closing Chr(13).
        XTOL1 = Chr(2) & ComboBox15.Text.Substring(0, 1) & _
        ComboBox16.Text.Substring(0, 1) & ComboBox17.Text.Substring(0, 1) & _
        ComboBox18.Text.Substring(0, 1) & ComboBox19.Text.Substring(0, 1) & _
        TextBox17.Text.PadLeft(9) & TextBox16.Text.PadLeft(8)

        ' The combos are read from 24 down to 20, with TextBox18 in the 9-wide slot; XTOL3 and
        ' XTOL4 follow the same descending pattern.
        XTOL2 = Chr(2) & ComboBox24.Text.Substring(0, 1) & _
        ComboBox23.Text.Substring(0, 1) & ComboBox22.Text.Substring(0, 1) & _
        ComboBox21.Text.Substring(0, 1) & ComboBox20.Text.Substring(0, 1) & _
        TextBox18.Text.PadLeft(9) & TextBox19.Text.PadLeft(8)

        XTOL3 = Chr(2) & ComboBox29.Text.Substring(0, 1) & _
        ComboBox28.Text.Substring(0, 1) & ComboBox27.Text.Substring(0, 1) & _
        ComboBox26.Text.Substring(0, 1) & ComboBox25.Text.Substring(0, 1) & _
        TextBox20.Text.PadLeft(9) & TextBox21.Text.PadLeft(8)

        XTOL4 = Chr(2) & ComboBox34.Text.Substring(0, 1) & _
        ComboBox33.Text.Substring(0, 1) & ComboBox32.Text.Substring(0, 1) & _
        ComboBox31.Text.Substring(0, 1) & ComboBox30.Text.Substring(0, 1) & _
        TextBox22.Text.PadLeft(9) & TextBox23.Text.PadLeft(8)


        ' Only all-upper or all-lower tags match, because Replace compares exactly, so "<Tol1>" is
        ' left as it is. A plain "<TOL>" gets the TOL2 block. No tag occurs inside another; for
        ' example, "<XTOL1>" does not contain "<TOL1>".
        TEMP_STR = Replace(TEMP_STR, "<TOL>", TOL2)
        TEMP_STR = Replace(TEMP_STR, "<tol>", TOL2)
        TEMP_STR = Replace(TEMP_STR, "<TOL1>", TOL1)
        TEMP_STR = Replace(TEMP_STR, "<tol1>", TOL1)
        TEMP_STR = Replace(TEMP_STR, "<TOL2>", TOL2)
        TEMP_STR = Replace(TEMP_STR, "<tol2>", TOL2)
        TEMP_STR = Replace(TEMP_STR, "<TOL3>", TOL3)
        TEMP_STR = Replace(TEMP_STR, "<tol3>", TOL3)
        TEMP_STR = Replace(TEMP_STR, "<TOL5>", TOL5)
        TEMP_STR = Replace(TEMP_STR, "<tol5>", TOL5)
        TEMP_STR = Replace(TEMP_STR, "<XTOL1>", XTOL1)
        TEMP_STR = Replace(TEMP_STR, "<xtol1>", XTOL1)
        TEMP_STR = Replace(TEMP_STR, "<XTOL2>", XTOL2)
        TEMP_STR = Replace(TEMP_STR, "<xtol2>", XTOL2)
        TEMP_STR = Replace(TEMP_STR, "<XTOL3>", XTOL3)
        TEMP_STR = Replace(TEMP_STR, "<xtol3>", XTOL3)
        TEMP_STR = Replace(TEMP_STR, "<XTOL4>", XTOL4)
        TEMP_STR = Replace(TEMP_STR, "<xtol4>", XTOL4)

        Return TEMP_STR
    End Function

    ''' <summary>
    ''' Appends to the end of TextBox6; its TextChanged handler then trims the box to the last 5000
    ''' characters.
    ''' </summary>
    Private Sub WriteMessage(ByVal message As String)
        TextBox6.Text &= message
    End Sub

End Class
