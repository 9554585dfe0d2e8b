' Starts the program as it starts itself (My.Application's Run makes Form1 the main form) on a thread
' of its own, with the words the tests type as its standard input, and reads back what the lamp
' stand-in (lamp.log, beside the tests) and the lamp log (ledlog.txt) received.
Module Desk
    Public ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory
    Private ReadOnly typed As New Concurrent.BlockingCollection(Of String)
    Public StartSent As String
    Public StartStatus As String
    Public ReadOnly Form1 As WindowsApplication1.Form1 = Start()

    Private Class Keyboard
        Inherits IO.TextReader

        Public Overrides Function ReadLine() As String
            Return typed.Take()
        End Function
    End Class

    Private Function Start() As WindowsApplication1.Form1
        Console.SetIn(New Keyboard())
        Dim before = LampBytes().Length
        Dim ui As New Threading.Thread(Sub() WindowsApplication1.My.Application.Run(New String() {}))
        ui.SetApartmentState(Threading.ApartmentState.STA)
        ui.IsBackground = True
        ui.Start()
        Dim main As WindowsApplication1.Form1 = Nothing
        Dim deadline = Date.Now.AddSeconds(60)
        Do Until main IsNot Nothing AndAlso main.IsHandleCreated
            If Date.Now > deadline Then Throw New TimeoutException("Form1 did not start")
            Threading.Thread.Sleep(100)
            main = Application.OpenForms.OfType(Of WindowsApplication1.Form1)().FirstOrDefault()
        Loop
        ' The UI thread waits for nothing of this module's while it is being set up.
        Dim status As String = Nothing
        main.Invoke(Sub() status = main.Label2.Text)
        StartStatus = status
        StartSent = Settle(before, 1)
        Return main
    End Function

    Public Sub Type(word As String)
        typed.Add(word)
    End Sub

    ' Runs the work on the UI thread; what it throws is thrown here as it is.
    Public Sub OnUi(work As Action)
        Try
            Form1.Invoke(work)
        Catch ex As Reflection.TargetInvocationException
            Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex.GetBaseException()).Throw()
        End Try
    End Sub

    ' Runs the work on the UI thread and returns what the lamp received from then on, waiting for at
    ' least the given count of bytes, and what the lamp log received.
    Public Function Lamp(work As Action, Optional bytes As Integer = 0) As (Sent As String, Logged As String)
        Dim sent = LampBytes().Length
        Dim logged = LogText().Length
        OnUi(work)
        Return (Settle(sent, bytes), LogText().Substring(logged))
    End Function

    Private Function Settle(from As Integer, bytes As Integer) As String
        Dim deadline = Date.Now.AddSeconds(5)
        Do While LampBytes().Length < from + bytes AndAlso Date.Now < deadline
            Threading.Thread.Sleep(50)
        Loop
        Threading.Thread.Sleep(300)
        Return Text.Encoding.GetEncoding(28591).GetString(LampBytes().Skip(from).ToArray())
    End Function

    Private Function LampBytes() As Byte()
        Return IO.File.ReadAllBytes(IO.Path.Combine(Folder, "lamp.log"))
    End Function

    Public Function LogText() As String
        Dim log = IO.Path.Combine(Folder, "ledlog.txt")
        Return If(IO.File.Exists(log), IO.File.ReadAllText(log), "")
    End Function

    ' Presses on the UI thread and answers each modal dialog that opens as a user would: types the
    ' text, if any, into its text box and presses the named button. Returns the last message box's
    ' message.
    Public Function Answer(press As Action, button As String, Optional typing As String = Nothing) As String
        Dim message As String = Nothing
        Dim answered As Form = Nothing
        OnUi(Sub()
                 Dim timer As New Windows.Forms.Timer With {.Interval = 200}
                 AddHandler timer.Tick,
                     Sub()
                         Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(open) open.Modal)
                         If dialog Is Nothing OrElse dialog Is answered Then Return
                         answered = dialog
                         message = dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(dialog)
                         Dim box = Find(Of TextBox)(dialog, Nothing)
                         If typing IsNot Nothing AndAlso box IsNot Nothing Then box.Text = typing
                         Find(Of Button)(dialog, button).PerformClick()
                     End Sub
                 timer.Start()
                 Try
                     press()
                 Finally
                     timer.Dispose()
                 End Try
             End Sub)
        Return message
    End Function

    Private Function Find(Of T As Control)(parent As Control, text As String) As T
        For Each child As Control In parent.Controls
            If TypeOf child Is T AndAlso (text Is Nothing OrElse child.Text = text) Then Return child
            Dim found = Find(Of T)(child, text)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ' Clicks a control that has no PerformClick, such as a picture, as the mouse does.
    Public Sub Click(control As Control, Optional mouse As MouseEventArgs = Nothing)
        Dim raise = GetType(Control).GetMethod(If(mouse Is Nothing, "OnClick", "OnMouseClick"), Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        raise.Invoke(control, New Object() {If(mouse, EventArgs.Empty)})
    End Sub
End Module
