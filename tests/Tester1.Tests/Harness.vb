Imports System.Diagnostics
Imports System.IO
Imports System.Reflection
Imports System.Threading

' The working folder is shared by the whole process, and the forms by the one thread that runs them.
<Assembly: CollectionBehavior(DisableTestParallelization:=True, MaxParallelThreads:=1)>

' Runs Form1 in a working folder of its own, beside a virtual serial cable made with socat: COM1
' is the program's end and PEER1 the device's.
Public Class Harness
    Implements IDisposable

    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Public Form As Tester1.Form1
    Private ReadOnly _home As String = Environment.CurrentDirectory
    Private ReadOnly _cable As Process
    Private _peer As FileStream

    Public Sub New()
        Directory.CreateDirectory(Folder)
        Environment.CurrentDirectory = Folder
        ' The program's message loop runs its posts, as Application.Run would.
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        _cable = Process.Start(New ProcessStartInfo("socat", "pty,link=COM1,raw,echo=0,min=0,time=1 pty,link=PEER1,raw,echo=0,min=0,time=1") With {.UseShellExecute = False})
        Assert.True(WaitFor(Function() File.Exists("COM1") AndAlso File.Exists("PEER1")), "socat made no cable")
    End Sub

    ' Starts the program as its start does: a new Form1, shown.
    Public Function Start() As Tester1.Form1
        Form = New Tester1.Form1()
        Form.Show()
        Application.DoEvents()
        Return Form
    End Function

    ' Unplugs the program's end of the cable: COM1 is gone.
    Public Sub Unplug()
        File.Delete("COM1")
    End Sub

    ' Clicks a toolbar button.
    Public Sub Press(ByVal button As ToolBarButton)
        GetType(ToolBar).GetMethod("OnButtonClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Form.ToolBar1, {New ToolBarButtonClickEventArgs(button)})
        Application.DoEvents()
    End Sub

    ' Types a key into a box; True when the box takes it.
    Public Shared Function Takes(ByVal box As TextBox, ByVal key As Char) As Boolean
        Dim e As New KeyPressEventArgs(key)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {e})
        Return Not e.Handled
    End Function

    ' Form1's counter.
    Public Property Counter As Integer
        Get
            Return CInt(CounterField.GetValue(Form))
        End Get
        Set(ByVal value As Integer)
            CounterField.SetValue(Form, value)
        End Set
    End Property

    Private Shared ReadOnly CounterField As FieldInfo = GetType(Tester1.Form1).GetField("counter", BindingFlags.NonPublic Or BindingFlags.Instance)

    ' Runs an action that opens modal windows. Each one is handed to answer and then closed; gives
    ' the message of each message box and the title of each other window, in order.
    Public Shared Function Dialogs(ByVal action As Action, Optional ByVal answer As Action(Of Form) = Nothing) As List(Of String)
        Dim seen As New List(Of String)
        Dim handled As New HashSet(Of Form)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each window As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If Not window.Modal OrElse Not handled.Add(window) Then Continue For
                                       Dim message As FieldInfo = window.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                       seen.Add(If(message Is Nothing, window.Text, CStr(message.GetValue(window))))
                                       timer.Stop()
                                       If answer IsNot Nothing Then answer(window)
                                       If Not window.IsDisposed Then window.Close()
                                       timer.Start()
                                   Next
                               End Sub
        timer.Start()
        action()
        timer.Dispose()
        Return seen
    End Function

    ' Types a file name into a file dialog and presses its button.
    Public Shared Sub Choose(ByVal dialog As Form, ByVal name As String)
        Dim boxes = dialog.Controls.OfType(Of ComboBox)().Where(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
        boxes.Last().Text = name
        dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
    End Sub

    Public ReadOnly Property Peer As FileStream
        Get
            If _peer Is Nothing Then _peer = New FileStream("PEER1", FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
            Return _peer
        End Get
    End Property

    ' Sends text from the device's end.
    Public Sub Send(ByVal text As String)
        Dim bytes() As Byte = System.Text.Encoding.GetEncoding(28591).GetBytes(text)
        Peer.Write(bytes, 0, bytes.Length)
        Peer.Flush()
    End Sub

    ' What the program sends to the device within the given time.
    Public Function Received(Optional ByVal milliseconds As Integer = 1000) As String
        Dim text As String = ""
        Dim bytes(4095) As Byte
        Dim until As DateTime = DateTime.Now.AddMilliseconds(milliseconds)
        Do While DateTime.Now < until
            Application.DoEvents()
            Dim count As Integer = Peer.Read(bytes, 0, bytes.Length)
            text &= System.Text.Encoding.GetEncoding(28591).GetString(bytes, 0, count)
        Loop
        Return text
    End Function

    ' Runs the message loop until the condition holds or ten seconds pass.
    Public Shared Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        Dim until As DateTime = DateTime.Now.AddSeconds(10)
        Do Until condition()
            If DateTime.Now > until Then Return False
            Application.DoEvents()
            Thread.Sleep(5)
        Loop
        Return True
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Form IsNot Nothing AndAlso Not Form.IsDisposed Then Form.Close()
        If _peer IsNot Nothing Then _peer.Dispose()
        If Not _cable.HasExited Then _cable.Kill()
        Environment.CurrentDirectory = _home
    End Sub
End Class
