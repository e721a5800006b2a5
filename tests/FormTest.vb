Imports System.IO
Imports System.Windows.Forms
Imports Xunit

' One Musica window at a time: its timers tick on the thread that shows it.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Shows Musica's window as the program does and drives it as a user would: controls found by
''' name, buttons clicked, keys and mouse clicks sent to a control, the timers left to tick in a
''' bounded message loop, and Mono's Save and Open dialogs answered while they stand open.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected Shared ReadOnly Forward As String() = {"1 8", "2 9", "3 10", "4 11", "5 12", "6 13", "7 14", ""}
    Protected Shared ReadOnly Backward As String() = {"7 14", "6 13", "5 12", "4 11", "3 10", "2 9", "1 8", ""}

    ''' <summary>
    ''' The tests' home. Its .asoundrc sends every note that ALSA plays in this process to a new
    ''' file here (note.raw, note.raw.0001, ...), in the order played, instead of to a sound card.
    ''' </summary>
    Private Shared ReadOnly Home As String = Path.Combine(Path.GetTempPath(), "musica-tests")

    Shared Sub New()
        If Directory.Exists(Home) Then Directory.Delete(Home, True)
        Directory.CreateDirectory(Home)
        File.WriteAllText(Path.Combine(Home, ".asoundrc"),
            "pcm.!default { type file; slave.pcm ""null""; file """ & Path.Combine(Home, "note.raw") & """; format ""raw""; truncate false }")
        Environment.SetEnvironmentVariable("HOME", Home)
    End Sub

    Protected ReadOnly Form As New musica.Form1()
    Protected ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Home, Path.GetRandomFileName())).FullName

    Protected Sub New()
        Form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
    End Sub

    Protected Function Find(name As String) As Control
        Return Form.Controls.Find(name, True)(0)
    End Function

    ''' <summary>The sound bank chosen in ComboBox1: 0 for Tangelo, 1 for Mandarin.</summary>
    Protected Property SoundBank As Integer
        Get
            Return CType(Find("ComboBox1"), ComboBox).SelectedIndex
        End Get
        Set(bank As Integer)
            CType(Find("ComboBox1"), ComboBox).SelectedIndex = bank
        End Set
    End Property

    Protected Sub Click(button As String)
        CType(Find(button), Button).PerformClick()
    End Sub

    Private Sub Send(name As String, message As Integer, wParam As Integer)
        Dim control = Find(name)
        control.WindowTarget.OnMessage(System.Windows.Forms.Message.Create(control.Handle, message, New IntPtr(wParam), IntPtr.Zero))
    End Sub

    ''' <summary>A mouse click on a label: the left button pressed and let go.</summary>
    Protected Sub ClickLabel(label As String)
        Send(label, &H201, 1)
        Send(label, &H202, 0)
    End Sub

    ''' <summary>A key pressed on the tempo slider.</summary>
    Protected Sub PressOnSlider(key As Keys)
        Send("TrackBar1", &H100, key)
    End Sub

    Private Function Texts(first As Integer) As String
        Return String.Join(" ", Enumerable.Range(first, 7).Select(Function(i) Find("Label" & i).Text))
    End Function

    Protected Function Numbers() As String
        Return Texts(1)
    End Function

    Protected Function Letters() As String
        Return Texts(8)
    End Function

    ''' <summary>The numbers of the labels in the given colour, e.g. "1 8".</summary>
    Protected Function Coloured(first As Integer, last As Integer, colour As Drawing.Color) As String
        Return String.Join(" ", Enumerable.Range(first, last - first + 1).Where(Function(i) Find("Label" & i).ForeColor = colour))
    End Function

    ''' <summary>
    ''' Clicks Play >> (Button2) or Play << (Button3) and lets the run's timer tick until it stops.
    ''' Returns each new state of the orange labels, in order.
    ''' </summary>
    Protected Function Play(button As String) As List(Of String)
        Dim timer = If(button = "Button2", Form.Timer1, Form.Timer2)
        Dim states As New List(Of String)
        Dim last = Coloured(1, 14, Drawing.Color.Orange)
        Dim watch = Stopwatch.StartNew()
        Click(button)
        While timer.Enabled AndAlso watch.ElapsedMilliseconds < 10000
            Application.DoEvents()
            Dim lit = Coloured(1, 14, Drawing.Color.Orange)
            If lit <> last Then
                states.Add(lit)
                last = lit
            End If
        End While
        Assert.False(timer.Enabled, "the run did not stop")
        Return states
    End Function

    ''' <summary>
    ''' Runs the action and returns the samples of each note that it played, in playing order. A
    ''' note's samples are written when its sound device is closed, once nothing refers to it, so
    ''' a note whose device is still held (always the last one) comes back empty.
    ''' </summary>
    Protected Function Notes(action As Action) As List(Of Byte())
        Dim before = Directory.GetFiles(Home, "note.raw*")
        action()
        GC.Collect()
        GC.WaitForPendingFinalizers()
        Return Directory.GetFiles(Home, "note.raw*").Except(before).OrderBy(Function(f) f, StringComparer.Ordinal).Select(AddressOf File.ReadAllBytes).ToList()
    End Function

    ''' <summary>The samples of one of Musica's sound files, without its 44-byte header.</summary>
    Protected Shared Function Sound(name As String) As Byte()
        Return File.ReadAllBytes(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name & ".wav")).Skip(44).ToArray()
    End Function

    ''' <summary>
    ''' Clicks Save.. (Button4) or Open.. (Button5), types the path into the dialog's file name box,
    ''' and presses its button (Save, Open or Cancel), then OK on a question that follows.
    ''' </summary>
    Protected Sub Answer(button As String, file As String, choice As String)
        Dim answering As New Timer With {.Interval = 200}
        AddHandler answering.Tick,
            Sub()
                Dim dialog = Application.OpenForms(Application.OpenForms.Count - 1)
                If dialog Is Form Then Return
                Dim name = dialog.Controls.OfType(Of ComboBox)().FirstOrDefault(Function(box) box.Text = "")
                If name IsNot Nothing Then name.Text = file
                Dim pressed = dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = choice OrElse b.Text = "OK")
                dialog.BeginInvoke(New MethodInvoker(AddressOf pressed.PerformClick))
            End Sub
        answering.Start()
        Try
            Click(button)
        Finally
            answering.Dispose()
        End Try
    End Sub

    ''' <summary>Writes a .muz file of the given lines in this test's folder and opens it.</summary>
    Protected Sub Open(ParamArray lines As String())
        Dim file = Path.Combine(Folder, "opened.muz")
        IO.File.WriteAllLines(file, lines)
        Answer("Button5", file, "Open")
    End Sub

    ''' <summary>The slider stands at the value, both timers at its interval, its label alone yellow.</summary>
    Protected Sub AssertTempo(value As Integer)
        Dim interval = {700, 500, 300, 100}(value - 1)
        Assert.Equal(value, CType(Find("TrackBar1"), TrackBar).Value)
        Assert.Equal(interval, Form.Timer1.Interval)
        Assert.Equal(interval, Form.Timer2.Interval)
        Assert.Equal(CStr(14 + value), Coloured(15, 18, Drawing.Color.Yellow))
    End Sub
End Class
