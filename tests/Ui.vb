Imports System.Threading
Imports System.Windows.Forms

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on one UI thread with a message loop, as the program does, and answers
''' the dialogs they open with Answer: message boxes (their texts are kept in Messages), colour
''' dialogs, and file dialogs and input boxes (Typed is typed in).
''' </summary>
Public Module Ui

    Public Messages As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    Public Typed As String = ""
    Dim invoker As Control
    Dim closer As System.Threading.Timer

    Private Sub start()
        If invoker IsNot Nothing Then Return
        ' Mono's file dialogs fall back to the Desktop folder when the folder they remember is gone, and
        ' save nothing while the folder they show is missing.
        IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
        Dim ready As New ManualResetEvent(False)
        Dim thread As New Thread(Sub()
                                     invoker = New Control()
                                     invoker.CreateControl()
                                     ready.Set()
                                     Application.Run()
                                 End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.IsBackground = True
        thread.Start()
        ready.WaitOne()
        closer = New System.Threading.Timer(Sub() invoker.BeginInvoke(New Action(AddressOf answerDialogs)), Nothing, 200, 200)
    End Sub

    Private Sub answerDialogs()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                f.DialogResult = Answer
            ElseIf f.GetType().Name = "DialogForm" Or f.GetType() Is GetType(Form) Then
                Dim controls = allControls(f)
                Dim ok = If(f.Text = "Open", "Open", If(f.Text = "Save As", "Save", "OK"))
                Dim name_box = controls.OfType(Of ComboBox).FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                If name_box IsNot Nothing Then name_box.Text = Typed
                If f.GetType() Is GetType(Form) Then controls.OfType(Of TextBox).First().Text = Typed
                controls.OfType(Of Button).First(Function(b) b.Text = If(Answer = DialogResult.OK, ok, "Cancel")).PerformClick()
            ElseIf f.GetType().Name = "ThreadExceptionDialog" Then
                Messages.Add("Unhandled: " & String.Join(" ", allControls(f).Select(Function(c) c.Text)))
                f.DialogResult = DialogResult.Cancel
            End If
        Next
    End Sub

    Public Function allControls(parent As Control) As List(Of Control)
        Dim found As New List(Of Control)
        For Each child As Control In parent.Controls
            found.Add(child)
            found.AddRange(allControls(child))
        Next
        Return found
    End Function

    ''' <summary>Runs the action on the UI thread and waits for it.</summary>
    Public Sub Run(action As Action)
        start()
        Dim failure As Exception = Nothing
        invoker.Invoke(New Action(Sub()
                                      Try
                                          action()
                                      Catch ex As Exception
                                          failure = ex
                                      End Try
                                  End Sub))
        If failure IsNot Nothing Then Throw New Exception("On the UI thread: " & failure.ToString, failure)
    End Sub

    ''' <summary>Raises an event the way the control's message handling does, through its On... method.</summary>
    Public Sub Raise(target As Object, method As String, args As EventArgs)
        target.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {args})
    End Sub

    ''' <summary>Lets the UI thread's loop run (timers, queued work) for a while.</summary>
    Public Sub Wait(milliseconds As Integer)
        Thread.Sleep(milliseconds)
        Run(Sub() Application.DoEvents())
    End Sub

End Module
