Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on one thread of their own, as the program does: the default
''' instances belong to the thread that first uses them. The notes folder is a new temporary one.
''' </summary>
Module Ui
    Private context As SynchronizationContext

    ''' <summary>The program's own default instances, as My.Forms gives them to its code.</summary>
    Public ReadOnly Property Forms As Calendar_Dravobex.My.MyProject.MyForms
        Get
            Return Calendar_Dravobex.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Form1's default instance, shown as the program shows it. For the forms' thread.</summary>
    Function Calendar() As Form1
        Forms.Form1.Show()
        Return Forms.Form1
    End Function

    ''' <summary>Clicks a part of Godin, "UpDownSpinner" for the arrows or "UpDownTextBox" for the box.</summary>
    Sub ClickGodin(f As Form1, part As String)
        Raise(f.Godin.Controls.Cast(Of Control).Single(Function(c) c.GetType().Name = part), "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Shows a month as a user does: opens the calendar tab, types the year into Godin, clicks it
    ''' and picks the month.
    ''' </summary>
    Function ShowMonth(year As Integer, month As Integer) As Form1
        Dim f = Calendar()
        f.TabControl1.SelectedTab = f.TabPage1
        f.Godin.Value = year
        ClickGodin(f, "UpDownTextBox")
        f.Mes.SelectedIndex = month - 1
        Return f
    End Function

    ''' <summary>
    ''' Whether the form's window is on the screen, once the forms' thread has run its pending
    ''' messages: Mono's own record of the window says so, where Visible may not.
    ''' </summary>
    Function OnScreen(f As Form) As Boolean
        Application.DoEvents()
        Dim window = GetType(Form).Assembly.GetType("System.Windows.Forms.Hwnd").GetMethod("ObjectFromHandle").Invoke(Nothing, {f.Handle})
        Return CBool(window.GetType().GetField("mapped", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(window))
    End Function

    ''' <summary>Runs the action on the forms' thread and hands back what it failed with.</summary>
    Sub Run(action As Action)
        SyncLock GetType(Ui)
            If context Is Nothing Then
                Dim ready As New ManualResetEvent(False)
                Dim thread As New Thread(
                    Sub()
                        context = New WindowsFormsSynchronizationContext()
                        SynchronizationContext.SetSynchronizationContext(context)
                        ready.Set()
                        Application.Run()
                    End Sub)
                thread.IsBackground = True
                thread.SetApartmentState(ApartmentState.STA)
                ZapiskiPath = Path.Combine(Path.GetTempPath(), "kalendar-" & Guid.NewGuid().ToString("N")) & "/"
                thread.Start()
                ready.WaitOne()
            End If
        End SyncLock
        Dim failure As Exception = Nothing
        context.Send(Sub()
                         Try
                             action()
                         Catch ex As Exception
                             failure = ex
                         End Try
                     End Sub, Nothing)
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>Lets the forms' thread run its timers until the condition, checked there, holds.</summary>
    Sub WaitUntil(condition As Func(Of Boolean), Optional seconds As Integer = 5)
        Dim holds = False
        Dim deadline = Date.Now.AddSeconds(seconds)
        Do Until holds OrElse Date.Now > deadline
            Thread.Sleep(50)
            Run(Sub() holds = condition())
        Loop
        Assert.True(holds, "still not so after " & seconds & " s")
    End Sub

    ''' <summary>Empties the notes folder and refreshes the list of notes, as its button does.</summary>
    Sub ClearNotes()
        Run(Sub()
                Dim f = Calendar()
                For Each note In Directory.GetFiles(ZapiskiPath, "*.dat")
                    File.Delete(note)
                Next
                f.TabControl1.SelectedTab = f.TabPage3
                f.Button6.PerformClick()
            End Sub)
    End Sub

    ''' <summary>
    ''' Runs the action on the forms' thread and answers each message box it opens with the given
    ''' result. Hands back the caption and the text of each box, as "caption|text".
    ''' </summary>
    Function Answering(answer As DialogResult, action As Action) As List(Of String)
        Dim said As New List(Of String)
        Run(Sub()
                Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
                AddHandler timer.Tick,
                    Sub()
                        For Each box As Form In Application.OpenForms.Cast(Of Form).ToList()
                            If box.GetType().Name = "MessageBoxForm" AndAlso box.DialogResult = DialogResult.None Then
                                Dim text = box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                                said.Add(box.Text & "|" & CStr(text.GetValue(box)))
                                box.DialogResult = answer
                            End If
                        Next
                    End Sub
                timer.Start()
                Try
                    action()
                Finally
                    timer.Dispose()
                End Try
            End Sub)
        Return said
    End Function

    ''' <summary>
    ''' Raises an event of a control or component as the toolkit does for a mouse or a key, by its
    ''' protected or private On... method.
    ''' </summary>
    Sub Raise(target As Object, method As String, e As EventArgs)
        Dim type = target.GetType()
        Do Until type.GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly) IsNot Nothing
            type = type.BaseType
        Loop
        type.GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly).Invoke(target, {e})
    End Sub

    ''' <summary>Closes Form1 for good and shows it again, as a new start of the program does.</summary>
    Sub Restart()
        Run(Sub()
                Forms.Form1.Dispose()
                Forms.Form1.Show()
            End Sub)
    End Sub
End Module
