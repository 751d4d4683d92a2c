' Every test drives the one default instance of Form1, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs Form1 as the program does, as its default instance on one UI thread, and answers the
''' modal dialogs and message boxes it opens from a timer on that thread.
''' </summary>
Module Ui

    Private Host As Control
    Private ReadOnly Answers As New Queue(Of KeyValuePair(Of String, Action(Of Form)))

    ''' <summary>The text of each message box answered, in order.</summary>
    Public ReadOnly Messages As New List(Of String)

    Private Sub EnsureStarted()
        If Host IsNot Nothing Then Exit Sub
        Dim Ready As New ManualResetEvent(False)
        Dim UiThread As New Thread(Sub()
                                       Host = New Control()
                                       Host.CreateControl()
                                       Dim Ticker As New System.Windows.Forms.Timer()
                                       Ticker.Interval = 50
                                       AddHandler Ticker.Tick, AddressOf AnswerOpenDialog
                                       Ticker.Start()
                                       Ready.Set()
                                       Application.Run()
                                   End Sub)
        UiThread.SetApartmentState(ApartmentState.STA)
        UiThread.IsBackground = True
        UiThread.Start()
        Ready.WaitOne()
    End Sub

    ''' <summary>Runs the action on the UI thread and waits until it (and any dialog it opens) ends.</summary>
    Public Sub Run(ByVal Action As Action)
        EnsureStarted()
        Host.Invoke(Action)
    End Sub

    Public Function Run(Of T)(ByVal Func As Func(Of T)) As T
        EnsureStarted()
        Return CType(Host.Invoke(Func), T)
    End Function

    ''' <summary>Disposes any earlier default instance of Form1 and shows a new one.</summary>
    Public Function StartForm1() As Form1
        Messages.Clear()
        Answers.Clear()
        Return Run(Function()
                       Global.TimeClock.My.MyProject.Forms.Form1 = Nothing
                       Dim Main As Form1 = Global.TimeClock.My.MyProject.Forms.Form1
                       Main.Show()
                       Return Main
                   End Function)
    End Function

    ''' <summary>Starts Form1, presses START and loads the built-in demo image.</summary>
    Public Function StartWithDemo() As Form1
        Dim Main As Form1 = StartForm1()
        Run(Sub()
                Main.cmdStart.PerformClick()
                Main.LoadDemoToolStripMenuItem.PerformClick()
            End Sub)
        Return Main
    End Function

    ''' <summary>Queues an answer for the next dialog of type T that opens.</summary>
    Public Sub Answer(Of T As Form)(ByVal Action As Action(Of T))
        Answers.Enqueue(New KeyValuePair(Of String, Action(Of Form))(GetType(T).Name, Sub(f) Action(CType(f, T))))
    End Sub

    ''' <summary>Queues an OK for the next message box and records its text in Messages.</summary>
    Public Sub AnswerMessage()
        Answers.Enqueue(New KeyValuePair(Of String, Action(Of Form))("MessageBoxForm", Sub(f)
                                                                                       Messages.Add(MessageText(f))
                                                                                       f.DialogResult = DialogResult.OK
                                                                                   End Sub))
    End Sub

    ''' <summary>
    ''' Queues an answer for the next file dialog: the file name typed and Open or Save pressed,
    ''' or Cancel pressed when FileName is Nothing.
    ''' </summary>
    Public Sub AnswerFile(ByVal FileName As String)
        Answers.Enqueue(New KeyValuePair(Of String, Action(Of Form))("DialogForm", Sub(f)
                                                                                   Dim Controls As IEnumerable(Of Control) = f.Controls.Cast(Of Control)()
                                                                                   If FileName Is Nothing Then
                                                                                       Controls.OfType(Of Button)().First(Function(b) b.Text = "Cancel").PerformClick()
                                                                                   Else
                                                                                       Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = FileName
                                                                                       Controls.OfType(Of Button)().First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
                                                                                   End If
                                                                               End Sub))
    End Sub

    ''' <summary>Starts Form1, presses START and loads the image through File > Load From File.</summary>
    Public Function StartWithFile(ByVal Image() As Byte) As Form1
        Dim FileName As String = IO.Path.GetTempFileName()
        IO.File.WriteAllBytes(FileName, Image)
        Dim Main As Form1 = StartForm1()
        AnswerFile(FileName)
        Run(Sub()
                Main.cmdStart.PerformClick()
                Main.LoadFromFileToolStripMenuItem.PerformClick()
            End Sub)
        Return Main
    End Function

    ''' <summary>Edits the image as a user does: host name Change, a new name and OK.</summary>
    Public Sub ChangeHostName(ByVal Main As Form1, ByVal HostName As String)
        Answer(Of TextInput_Dialog)(Sub(Dialog)
                                        Dialog.GetSet_InputString = HostName
                                        Dialog.OK_Button.PerformClick()
                                    End Sub)
        Run(Sub() Main.cmd_ChangeHostName.PerformClick())
    End Sub

    ''' <summary>The configuration image that Form1 holds and edits.</summary>
    Public Function Image(ByVal Main As Form1) As Byte()
        Dim Settings As NPC_Settings = CType(GetType(Form1).GetField("NPC_Settings", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(Main), NPC_Settings)
        Return CType(Settings.Load_NPC_Config, Byte())
    End Function

    ''' <summary>Raises a control's event (Click, KeyPress, ...) as user input does.</summary>
    Public Sub Raise(ByVal Target As Control, ByVal EventName As String, ByVal Args As EventArgs)
        GetType(Control).GetMethod("On" & EventName, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Target, New Object() {Args})
    End Sub

    ' Mono draws a message box's text itself, so it is read from the box's string fields.
    Private Function MessageText(ByVal Box As Form) As String
        Dim Text As String = ""
        For Each Field As Reflection.FieldInfo In Box.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            If Field.FieldType Is GetType(String) Then Text &= CStr(Field.GetValue(Box)) & vbLf
        Next
        Return Text
    End Function

    Private Sub AnswerOpenDialog(ByVal sender As Object, ByVal e As EventArgs)
        If Answers.Count = 0 Then Exit Sub
        For Each Open As Form In Application.OpenForms
            If Open.Visible AndAlso Open.GetType().Name = Answers.Peek().Key Then
                ' Run after this tick returns: the answer may open another dialog, and Mono
                ' fires no tick while one is being handled.
                Dim Answer As Action(Of Form) = Answers.Dequeue().Value
                Host.BeginInvoke(Sub() Answer(Open))
                Exit Sub
            End If
        Next
    End Sub

End Module
