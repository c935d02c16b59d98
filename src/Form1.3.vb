' Sends a text-defined data stream out a serial port, either once or repeatedly, and keeps its
' settings between runs. On load it lists the available COM ports, restores many control values
' from ComSettings.ini in a fixed line order or applies defaults, and shows the last saved stream.
' On closing it writes the same values back in the same order and saves the stream. The toolbar
' opens the port and starts or stops Timer1. Each tick, like the single-send button, rebuilds
' DataStream from TextBox1, shows it as text and decimal, raises the counter and writes the bytes
' through the shared _rs232 object.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Security.Permissions
Imports System.Timers
Imports System.Text
Imports System.Threading
Imports System.IO
Imports System.IO.Ports
Imports System.Runtime.InteropServices.Marshal
Imports DBComm

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Created in Form1_Load and used by the toolbar, the timer and Form1_Closing, so those
    ''' handlers expect Load to have run first.
    ''' </summary>
    Private WithEvents _rs232 As RS232
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Valvinor Data Stream Viewer"
        Me.StartPosition = FormStartPosition.CenterScreen
        'set directory for home and saved streams
        HomeDirectory = CurDir()
        ' The saved-streams folder sits under the current directory captured at load.
        ' Form1_Closing writes ComSettings.ini into HomeDirectory, while Load reads it by a
        ' relative name, so both resolve to the same file only while the current directory is
        ' unchanged.
        SavedDirectory = HomeDirectory & "\Saved Streams"

        If System.IO.Directory.Exists(SavedDirectory) Then

        Else
            System.IO.Directory.CreateDirectory(SavedDirectory)
        End If

        counter = 0
        Me.Label59.Text = CStr(counter)

        _rs232 = New RS232

        ' Index i holds the availability of COM(i+1), so index 0 is COM1 and index 255 is COM256;
        ' IsPortAvailable takes the 1-based port number.
        For i As Integer = 0 To 255
            Comm(i) = IsPortAvailable(i + 1)
        Next
        ComboBox1.Items.Clear()
        ' Only available ports are listed, so a ComboBox1 index is a position in this filtered
        ' list, not a port number: with COM3 and COM5 present, index 1 means COM5.
        For i As Integer = 0 To 255
            If Comm(i) = True Then ComboBox1.Items.Add("COM" & CStr(i + 1))
        Next
        '_________________________________________________________________

        Try
            ' Lines are read in exactly the order Form1_Closing writes them, so adding or moving a
            ' setting means changing both lists together, or values land in the wrong controls. A
            ' missing or short file, a non-numeric line, or an index outside a list's range raises
            ' an exception and jumps to the defaults.
            FileOpen(1, "ComSettings.ini", OpenMode.Input)
            ComboBox1.SelectedIndex = CInt(LineInput(1))
            ComboBox2.SelectedIndex = CInt(LineInput(1))
            ComboBox3.SelectedIndex = CInt(LineInput(1))
            ComboBox4.SelectedIndex = CInt(LineInput(1))
            ComboBox7.SelectedIndex = CInt(LineInput(1))
            ComboBox5.SelectedIndex = CInt(LineInput(1))
            ComboBox8.SelectedIndex = CInt(LineInput(1))
            ' Text lines are restored exactly as stored, with no checking of their content.
            TextBox8.Text = LineInput(1)
            TextBox9.Text = LineInput(1)
            ComboBox10.SelectedIndex = CInt(LineInput(1))
            ComboBox9.SelectedIndex = CInt(LineInput(1))
            TextBox11.Text = LineInput(1)
            TextBox10.Text = LineInput(1)
            ComboBox12.SelectedIndex = CInt(LineInput(1))
            ComboBox11.SelectedIndex = CInt(LineInput(1))
            TextBox13.Text = LineInput(1)
            TextBox12.Text = LineInput(1)
            ComboBox14.SelectedIndex = CInt(LineInput(1))
            ComboBox13.SelectedIndex = CInt(LineInput(1))
            TextBox15.Text = LineInput(1)
            TextBox14.Text = LineInput(1)
            ComboBox15.SelectedIndex = CInt(LineInput(1))
            ComboBox16.SelectedIndex = CInt(LineInput(1))
            ComboBox17.SelectedIndex = CInt(LineInput(1))
            ComboBox18.SelectedIndex = CInt(LineInput(1))
            ComboBox19.SelectedIndex = CInt(LineInput(1))
            ComboBox20.SelectedIndex = CInt(LineInput(1))
            ComboBox21.SelectedIndex = CInt(LineInput(1))
            ComboBox22.SelectedIndex = CInt(LineInput(1))
            ComboBox23.SelectedIndex = CInt(LineInput(1))
            ComboBox24.SelectedIndex = CInt(LineInput(1))
            ComboBox25.SelectedIndex = CInt(LineInput(1))
            ComboBox26.SelectedIndex = CInt(LineInput(1))
            ComboBox27.SelectedIndex = CInt(LineInput(1))
            ComboBox28.SelectedIndex = CInt(LineInput(1))
            ComboBox29.SelectedIndex = CInt(LineInput(1))
            ComboBox30.SelectedIndex = CInt(LineInput(1))
            ComboBox31.SelectedIndex = CInt(LineInput(1))
            ComboBox32.SelectedIndex = CInt(LineInput(1))
            ComboBox33.SelectedIndex = CInt(LineInput(1))
            ComboBox34.SelectedIndex = CInt(LineInput(1))
            TextBox16.Text = LineInput(1)
            TextBox17.Text = LineInput(1)
            TextBox18.Text = LineInput(1)
            TextBox19.Text = LineInput(1)
            TextBox20.Text = LineInput(1)
            TextBox21.Text = LineInput(1)
            TextBox22.Text = LineInput(1)
            TextBox23.Text = LineInput(1)
            TextBox1.Text = LineInput(1)
            TextBox7.Text = LineInput(1)
        Catch ex As Exception
            ' Defaults are applied only after a failed read. Fields read before the failure are
            ' kept unless they are overwritten here. TextBox23 and TextBox1 are not reset here. With
            ' no port found, the port list stays empty and nothing is selected.
            If ComboBox1.Items.Count > 0 Then ComboBox1.SelectedIndex = 0
            ' Defaults are list positions, so their meaning depends on the item order set in the
            ' designer.
            ComboBox2.SelectedIndex = 2
            ComboBox3.SelectedIndex = 1
            ComboBox4.SelectedIndex = 2
            ComboBox7.SelectedIndex = 1
            ComboBox5.SelectedIndex = 2
            ComboBox8.SelectedIndex = 0
            ComboBox9.SelectedIndex = 0
            ComboBox10.SelectedIndex = 2
            ComboBox11.SelectedIndex = 0
            ComboBox12.SelectedIndex = 2
            ComboBox13.SelectedIndex = 0
            ComboBox14.SelectedIndex = 2

            TextBox8.Text = "111111"
            TextBox11.Text = "222222"
            TextBox13.Text = "333333"
            TextBox15.Text = "555555"
            TextBox9.Text = "00"
            TextBox10.Text = "00"
            TextBox12.Text = "00"
            TextBox14.Text = "00"

            ComboBox15.SelectedIndex = 0
            ComboBox16.SelectedIndex = 0
            ComboBox17.SelectedIndex = 0
            ComboBox18.SelectedIndex = 0
            ComboBox19.SelectedIndex = 0
            ComboBox20.SelectedIndex = 0
            ComboBox21.SelectedIndex = 0
            ComboBox22.SelectedIndex = 0
            ComboBox23.SelectedIndex = 0
            ComboBox24.SelectedIndex = 1
            ComboBox25.SelectedIndex = 0
            ComboBox26.SelectedIndex = 0
            ComboBox27.SelectedIndex = 0
            ComboBox28.SelectedIndex = 0
            ComboBox29.SelectedIndex = 2
            ComboBox30.SelectedIndex = 0
            ComboBox31.SelectedIndex = 0
            ComboBox32.SelectedIndex = 0
            ComboBox33.SelectedIndex = 0
            ComboBox34.SelectedIndex = 3

            TextBox17.Text = "60000"
            TextBox16.Text = "00"
            TextBox18.Text = "220.00"
            TextBox19.Text = "120000"
            TextBox20.Text = "00"
            TextBox21.Text = "120.00"
            TextBox22.Text = "0.00"
            TextBox7.Text = "1"
        Finally
            ' Runs whether or not the read succeeded, releasing file number 1 so the LastStream
            ' read below can reuse it.
            FileClose(1)
        End Try
        '_________________________________________________________________________________

        'attempt to read laststream.txt if it exists
        Dim sFileText As String
        Try
            ' Each line is appended with a line break, so the box ends with a trailing newline. A
            ' read failure replaces anything already appended with the message followed directly
            ' by the folder path.
            FileOpen(1, SavedDirectory & "\LastStream.txt", OpenMode.Input)
            Do Until EOF(1)
                sFileText = LineInput(1)
                TextBox25.Text = TextBox25.Text & (sFileText + vbNewLine)
            Loop
        Catch ex As Exception
            TextBox25.Text = "Failed to open LastStream.txt"
            TextBox25.Text = TextBox25.Text & (SavedDirectory)
        Finally
            FileClose(1)

        End Try


        ComboBox1.Focus()
    End Sub

    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' The timer is stopped before the port is closed so no tick writes to a closed port. Any
        ' error here is swallowed so the settings below are still saved.
        Try
            Timer1.Enabled = False
            _rs232.PortOpen = False
        Catch ex As Exception

        End Try

        '________________________________________________________________

        Try
            ' Written in the same order Load reads. A list with nothing selected is written as -1,
            ' which Load can set back without error. A text value holding a line break would split
            ' across lines and shift every later read.
            FileOpen(1, HomeDirectory & "\ComSettings.ini", OpenMode.Output)
            PrintLine(1, CStr(ComboBox1.SelectedIndex))
            PrintLine(1, CStr(ComboBox2.SelectedIndex))
            PrintLine(1, CStr(ComboBox3.SelectedIndex))
            PrintLine(1, CStr(ComboBox4.SelectedIndex))
            PrintLine(1, CStr(ComboBox7.SelectedIndex))
            PrintLine(1, CStr(ComboBox5.SelectedIndex))
            PrintLine(1, CStr(ComboBox8.SelectedIndex))
            PrintLine(1, TextBox8.Text)
            PrintLine(1, TextBox9.Text)
            PrintLine(1, CStr(ComboBox10.SelectedIndex))
            PrintLine(1, CStr(ComboBox9.SelectedIndex))
            PrintLine(1, TextBox11.Text)
            PrintLine(1, TextBox10.Text)
            PrintLine(1, CStr(ComboBox12.SelectedIndex))
            PrintLine(1, CStr(ComboBox11.SelectedIndex))
            PrintLine(1, TextBox13.Text)
            PrintLine(1, TextBox12.Text)
            PrintLine(1, CStr(ComboBox14.SelectedIndex))
            PrintLine(1, CStr(ComboBox13.SelectedIndex))

            PrintLine(1, TextBox15.Text)
            PrintLine(1, TextBox14.Text)
            PrintLine(1, CStr(ComboBox15.SelectedIndex))
            PrintLine(1, CStr(ComboBox16.SelectedIndex))
            PrintLine(1, CStr(ComboBox17.SelectedIndex))
            PrintLine(1, CStr(ComboBox18.SelectedIndex))
            PrintLine(1, CStr(ComboBox19.SelectedIndex))
            PrintLine(1, CStr(ComboBox20.SelectedIndex))
            PrintLine(1, CStr(ComboBox21.SelectedIndex))
            PrintLine(1, CStr(ComboBox22.SelectedIndex))
            PrintLine(1, CStr(ComboBox23.SelectedIndex))
            PrintLine(1, CStr(ComboBox24.SelectedIndex))
            PrintLine(1, CStr(ComboBox25.SelectedIndex))
            PrintLine(1, CStr(ComboBox26.SelectedIndex))
            PrintLine(1, CStr(ComboBox27.SelectedIndex))
            PrintLine(1, CStr(ComboBox28.SelectedIndex))
            PrintLine(1, CStr(ComboBox29.SelectedIndex))
            PrintLine(1, CStr(ComboBox30.SelectedIndex))
            PrintLine(1, CStr(ComboBox31.SelectedIndex))
            PrintLine(1, CStr(ComboBox32.SelectedIndex))
            PrintLine(1, CStr(ComboBox33.SelectedIndex))
            PrintLine(1, CStr(ComboBox34.SelectedIndex))
            PrintLine(1, TextBox16.Text)
            PrintLine(1, TextBox17.Text)
            PrintLine(1, TextBox18.Text)
            PrintLine(1, TextBox19.Text)
            PrintLine(1, TextBox20.Text)
            PrintLine(1, TextBox21.Text)
            PrintLine(1, TextBox22.Text)
            PrintLine(1, TextBox23.Text)
            PrintLine(1, TextBox1.Text)
            PrintLine(1, TextBox7.Text)
        Catch ex As Exception
        Finally
            FileClose(1)
        End Try
        '_________________________________________________________________________________

        'Save a text file with the data stream contents to the file LastStream.txt 
        Try
            ' Runs only when TextBox6 has text; the port error messages written to TextBox6 also
            ' count as text here.
            If TextBox6.Text <> "" Then SaveStream(SavedDirectory & "\LastStream.txt")
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling the timer here and re-enabling it at the end restarts the countdown, so the
        ' next tick comes a full interval after this send. A failed write is caught, so it does
        ' not leave the timer stopped.
        Timer1.Enabled = False
        ' The stream rebuilt from TextBox1 passes through the check helper before anything is
        ' shown or sent, so both views show the checked stream.
        DataStream = convert_from_ASCII(TextBox1.Text)
        DataStream = check_Toledo(DataStream)

        TextBox2.Text = convert_to_ASCII(DataStream)
        textbox3.Text = convert_to_Dec(DataStream)

        ' The counter grows by the TextBox7 value, not by 1. With "1" it rises by 1 per send. It
        ' still grows when the stream is empty or the write fails. An empty box adds 0.
        counter = counter + CInt(Val(TextBox7.Text))
        Me.Label59.Text = CStr(counter)


        'comm
        '-----------------------------------------
        Try
            ' An empty stream writes nothing. Bytes come from ASCII encoding, so any character
            ' above 127 is sent as '?'.
            If DataStream <> "" Then _rs232.Output(Encoding.ASCII.GetBytes(DataStream))
        Catch ex As Exception
            TextBox6.Text = "CAN'T WRITE TO PORT"
        End Try

        Timer1.Enabled = True
    End Sub

    Private Sub ToolBar1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        ' Buttons are chosen by their position in the toolbar, so reordering buttons in the
        ' designer changes which case runs.
        Select Case ToolBar1.Buttons.IndexOf(e.Button)
            '____________________________________________________________________________________________________
            Case 0 'pressed start button -  COM port must be initialized to write data
                MenuItem12.Enabled = True
                ' The port is configured before the buffer settings are applied and the port is
                ' opened.
                initialize_port()

                Try
                    ' The box holds seconds: "0.5" gives 500 ms and "2" gives 2000 ms. A
                    ' non-numeric entry, or one that rounds to 0 ms (which the timer rejects),
                    ' falls back to 500 ms.
                    Timer1.Interval = CInt(CDbl(Me.ComboBox7.Text) * 1000)
                Catch ex As Exception
                    Timer1.Interval = 500
                End Try

                ' These buffer settings are applied before PortOpen so they take effect for the
                ' open port.
                _rs232.InBufferSize = 4096
                _rs232.InputLength = 0
                _rs232.ReceiveThreshold = 1
                Try
                    _rs232.PortOpen = True
                Catch ex As Exception
                    TextBox6.Text = "FAILED TO OPEN PORT"
                End Try

                ' The buttons are enabled even if opening failed; that failure shows only as text
                ' in TextBox6.
                ToolBar1.Buttons(0).Enabled = False
                ToolBar1.Buttons(8).Enabled = True 'stop
                ToolBar1.Buttons(2).Enabled = True 'play
                ToolBar1.Buttons(1).Enabled = True ' write
                ToolBar1.Buttons(9).Enabled = True ' stop timer

                '_____________________________________________________
                Me.TextBox2.Enabled = True
                ' The port settings stay locked while the port is open; Case 8 unlocks them.
                Me.ComboBox1.Enabled = False
                Me.ComboBox2.Enabled = False
                Me.ComboBox3.Enabled = False
                Me.ComboBox4.Enabled = False
                Me.ComboBox7.Enabled = False
                '_____________________________________________________
            Case 1 'pressed load_write data image on screen  

                'convert datastream to ASCII of VALVINOR STREAM VIEWER
                DataStream = convert_from_ASCII(TextBox1.Text)
                ' Does the same work as one timer tick, once, without touching the timer.
                DataStream = check_Toledo(DataStream)

                TextBox2.Text = convert_to_ASCII(DataStream)
                textbox3.Text = convert_to_Dec(DataStream)

                counter = counter + CInt(Val(TextBox7.Text))
                Me.Label59.Text = CStr(counter)

                '-----------------------------------------------------------------------
                Try
                    If DataStream <> "" Then _rs232.Output(Encoding.ASCII.GetBytes(DataStream))
                Catch ex As Exception
                    TextBox6.Text = "CAN'T WRITE TO PORT"
                End Try

                '______________________________________________________________________

                '_________________________________________________________________________________________________________

            Case 2 'pressed play
                ' Relies on Start having set the interval and opened the port; this button is
                ' enabled only in Case 0 and disabled again in Case 8.
                Timer1.Enabled = True

            Case 3 'pressed pause

            Case 4 'pressed stop
                ' Halts the repeated sends but leaves the port open, so Play can resume without
                ' reopening it.
                Timer1.Enabled = False

            Case 5 'pressed delete

                TextBox4.Text = ""
                TextBox5.Text = ""
                TextBox6.Text = ""
                ' Clearing DataStream lasts only until the next send, which rebuilds it from
                ' TextBox1.
                DataStream = ""


            Case 6 'pressed reset counter
                ' The counter restarts from zero; the next send adds the TextBox7 step again.
                counter = 0
                Me.Label59.Text = CStr(counter)

            Case 7

            Case 8 'pressed stop
                ' The timer is stopped before the port is closed, so no tick fires against a
                ' closed port. Button 9 keeps whatever state it had.
                MenuItem12.Enabled = False
                autolearn = False
                Timer1.Enabled = False
                _rs232.PortOpen = False
                ToolBar1.Buttons(2).Enabled = False
                ToolBar1.Buttons(1).Enabled = False
                ToolBar1.Buttons(0).Enabled = True
                ToolBar1.Buttons(8).Enabled = False
                Me.ComboBox1.Enabled = True
                Me.ComboBox2.Enabled = True
                Me.ComboBox3.Enabled = True
                Me.ComboBox4.Enabled = True
                Me.ComboBox7.Enabled = True

            Case Else
                ' Any index not listed above closes the form and so runs Form1_Closing. That
                ' includes button 9 and -1, which IndexOf returns for a button not in the
                ' collection.
                Me.Close()

        End Select


    End Sub

End Class
