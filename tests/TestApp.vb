Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test as the program runs: on a UI thread of its own, whose My.Forms default
''' instances start new, in a fresh working folder that holds C:/WINDOWS (MONO_IOMAP=all maps
''' C:\WINDOWS\随我.txt there), so the first start makes that folder the base folder. The folder
''' stays, since Mono's file dialog opens at the last folder used; run.sh removes them all.
''' </summary>
Friend Module TestApp
    Friend Sub Run(ByVal body As Action(Of String))
        Dim folder = Path.Combine(Path.GetTempPath(), "suiwo-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(folder, "C:", "WINDOWS"))
        Dim failure As Exception = Nothing
        Dim ui As New Thread(
            Sub()
                Dim old = Environment.CurrentDirectory
                Environment.CurrentDirectory = folder
                Try
                    body(folder)
                Catch ex As Exception
                    failure = ex
                Finally
                    For Each f In Application.OpenForms.Cast(Of Form)().ToArray()
                        f.Dispose()
                    Next
                    Environment.CurrentDirectory = old
                End Try
            End Sub)
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        ui.Join()
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Shows the main window as the program's start does, so its Load runs.</summary>
    Friend Function Start() As Form1
        My.Forms.Form1.Show()
        Pump(50)
        Return My.Forms.Form1
    End Function

    ''' <summary>
    ''' Starts with the playlist 默认 holding songs of the given names (short WAV files in the
    ''' folder 歌), as a later start reads it from the JBXXHLB folder.
    ''' </summary>
    Friend Function StartWithList(ByVal folder As String, ByVal seconds As Double, ByVal ParamArray names() As String) As Form1
        Dim lists = Path.Combine(folder, "JBXXHLB")
        Directory.CreateDirectory(lists)
        File.WriteAllText(Path.Combine(lists, "l10.txt"), "默认" & vbCrLf)
        File.WriteAllLines(Path.Combine(lists, "默认2.txt"), names)
        File.WriteAllLines(Path.Combine(lists, "默认3.txt"), names.Select(Function(n) Wav(Path.Combine(folder, "歌", n & ".wav"), seconds)))
        Return Start()
    End Function

    ''' <summary>Raises a control's or timer's event as Windows does, through its On… method.</summary>
    Friend Sub Raise(ByVal target As Object, ByVal onEvent As String, Optional ByVal e As EventArgs = Nothing)
        target.GetType().GetMethod(onEvent, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(target, {If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>Runs a timer's real Tick handlers once.</summary>
    Friend Sub Tick(ByVal timer As System.Windows.Forms.Timer, Optional ByVal times As Integer = 1)
        For i = 1 To times
            Raise(timer, "OnTick")
        Next
    End Sub

    ''' <summary>Lets the window messages and the real timers run for a while.</summary>
    Friend Sub Pump(ByVal milliseconds As Integer)
        Dim until = Date.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Thread.Sleep(5)
        Loop While Date.Now < until
    End Sub

    ''' <summary>
    ''' Answers the next modal dialog (a file dialog, InputBox, message box): types the text in
    ''' its first shown text box or editable combo box and presses its accept button; Nothing presses cancel.
    ''' </summary>
    Friend Sub Answer(ByVal text As String)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim dialog = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal)
                If dialog Is Nothing Then Return
                timer.Dispose()
                If text Is Nothing Then
                    dialog.CancelButton.PerformClick()
                    Return
                End If
                Dim box = TextBoxIn(dialog)
                If box IsNot Nothing Then box.Text = text
                dialog.AcceptButton.PerformClick()
            End Sub
        timer.Start()
    End Sub

    Private Function TextBoxIn(ByVal parent As Control) As Control
        For Each c As Control In parent.Controls
            If c.Visible AndAlso (TypeOf c Is TextBox OrElse TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown) Then Return c
            Dim inner = TextBoxIn(c)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    ''' <summary>Writes a silent WAV file (8 kHz, 8 bit, mono) of the given length.</summary>
    Friend Function Wav(ByVal file As String, ByVal seconds As Double) As String
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        Dim data = CInt(8000 * seconds)
        Using w As New BinaryWriter(IO.File.Create(file))
            w.Write("RIFF".ToCharArray())
            w.Write(36 + data)
            w.Write("WAVEfmt ".ToCharArray())
            w.Write(16)
            w.Write(CShort(1))
            w.Write(CShort(1))
            w.Write(8000)
            w.Write(8000)
            w.Write(CShort(1))
            w.Write(CShort(8))
            w.Write("data".ToCharArray())
            w.Write(data)
            w.Write(Enumerable.Repeat(CByte(128), data).ToArray())
        End Using
        Return file
    End Function
End Module
