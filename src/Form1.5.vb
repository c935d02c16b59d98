Imports System.Globalization
Imports System.Text

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ' Names of the control characters 0 to 31, as on the "ASCII TABLE" tab.
    Private Shared ReadOnly ControlNames() As String = {"NUL", "SOH", "STX", "ETX", "EOT", "ENQ", "ACK", "BEL", _
        "BS", "TAB", "LF", "VT", "FF", "CR", "SO", "SI", "DLE", "DC1", "DC2", "DC3", "DC4", "NAK", "SYN", "ETB", _
        "CAN", "EM", "SUB", "ESC", "FS", "GS", "RS", "US"}

    ' Counter tags of the "Cheat Sheet" tab: the format, and the divisor that puts the last digits
    ' after the decimal point.
    Private Shared ReadOnly CounterTags(,) As String = {{"<COUNTER>", "#####0", "1"}, {"<COUNTERZ>", "000000", "1"}, _
        {"<COUNTER2>", "#0", "1"}, {"<COUNTER3>", "##0", "1"}, {"<COUNTER4>", "###0", "1"}, {"<COUNTER5>", "####0", "1"}, _
        {"<COUNTERDP>", "###0.00", "100"}, {"<COUNTERDP1>", "####0.0", "10"}, {"<COUNTERDP3>", "##0.000", "1000"}}

    ' Date and time tags of the "Cheat Sheet" tab, with their formats.
    Private Shared ReadOnly DateTags(,) As String = {{"<DATELN>", "MM/dd/yyyy"}, {"<DATESN>", "MM/dd/yy"}, _
        {"<DATELA>", "MMM dd, yyyy"}, {"<DATESA>", "MMM dd"}, {"<TIMEAMPM>", "hh:mm tt"}, {"<TIME>", "hh:mm"}, _
        {"<TIMEMIL>", "HH:mm"}}

    ''' <summary>
    ''' Turns an Output Stream template into the stream to send: control-character names, counter
    ''' tags and date and time tags are replaced; the Toledo tags are left for check_Toledo.
    ''' </summary>
    Function convert_from_ASCII(ByVal template As String) As String
        Dim stream As String = template
        For code As Integer = 0 To 31
            stream = stream.Replace("<" & ControlNames(code) & ">", ChrW(code))
        Next
        stream = stream.Replace("<SPACE>", " ").Replace("<DEL>", ChrW(127))

        ' Each counter is right-aligned to the width of its format and never cut.
        For i As Integer = 0 To CounterTags.GetUpperBound(0)
            Dim value As Decimal = CDec(counter) / CDec(CounterTags(i, 2))
            stream = stream.Replace(CounterTags(i, 0), _
                value.ToString(CounterTags(i, 1), CultureInfo.InvariantCulture).PadLeft(CounterTags(i, 1).Length))
        Next

        Dim now As DateTime = DateTime.Now
        For i As Integer = 0 To DateTags.GetUpperBound(0)
            stream = stream.Replace(DateTags(i, 0), now.ToString(DateTags(i, 1), CultureInfo.InvariantCulture).ToUpperInvariant())
        Next
        Return stream
    End Function

    ''' <summary>
    ''' The readable view of a stream: each control character by its name in angle brackets, every
    ''' other character as it is. Nothing, which check_Toledo gives for an empty stream, is empty.
    ''' </summary>
    Function convert_to_ASCII(ByVal stream As String) As String
        Dim text As New StringBuilder
        For Each c As Char In If(stream, "")
            If AscW(c) < 32 Then
                text.Append("<" & ControlNames(AscW(c)) & ">")
            ElseIf AscW(c) = 127 Then
                text.Append("<DEL>")
            Else
                text.Append(c)
            End If
        Next
        Return text.ToString()
    End Function

    ''' <summary>
    ''' The decimal view of a stream: each character's code, separated by single spaces.
    ''' </summary>
    Function convert_to_Dec(ByVal stream As String) As String
        Dim codes As New StringBuilder
        For Each c As Char In If(stream, "")
            If codes.Length > 0 Then codes.Append(" ")
            codes.Append(AscW(c))
        Next
        Return codes.ToString()
    End Function
End Class
