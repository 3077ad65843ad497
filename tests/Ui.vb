' The forms and the settings are the program's own single instances: one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a test's steps on a thread of its own, as Locky's UI thread. The program's default form
''' instances (My.Forms) belong to the thread that made them, so every test starts with new forms,
''' and with the settings at their first-start defaults (Mono's Settings.Reset keeps unsaved values).
''' </summary>
Friend Module Ui
    Friend ReadOnly Property Settings As Evdelor.My.MySettings
        Get
            Return Evdelor.My.MySettings.Default
        End Get
    End Property

    Friend ReadOnly Property Forms As Evdelor.My.MyProject.MyForms
        Get
            Return Evdelor.My.MyProject.Forms
        End Get
    End Property

    Friend Function List(ParamArray items As String()) As StringCollection
        Dim result As New StringCollection()
        result.AddRange(items)
        Return result
    End Function

    ''' <summary>Two saved entries, as Loggedin loads them: a.example/ann/pa and b.example/bob/pb.</summary>
    Friend Sub SaveTwoEntries()
        Settings.strings = List("ann", "bob")
        Settings.strings2 = List("a.example", "b.example")
        Settings.strings3 = List("pa", "pb")
        Settings.bar = List("--", "--")
    End Sub

    Friend Function Items(list As ListBox) As String()
        Return list.Items.Cast(Of String)().ToArray()
    End Function

    ''' <summary>
    ''' Answers the next modal box (a message box or a file dialog) from a timer on this thread:
    ''' types fileName into a file dialog, then presses the button named answer. The returned list
    ''' gets the title of the box answered.
    ''' </summary>
    Friend Function AnswerDialogs(answer As String, Optional fileName As String = Nothing) As List(Of String)
        Dim answered As New List(Of String)
        Dim timer As New System.Windows.Forms.Timer() With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToArray()
                                       Dim controls = AllControls(box)
                                       If fileName IsNot Nothing Then controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                                       answered.Add(box.Text)
                                       timer.Stop()
                                       controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = answer).PerformClick()
                                   Next
                               End Sub
        timer.Start()
        Return answered
    End Function

    Private Function AllControls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c))).ToArray()
    End Function

    ''' <summary>Lets this thread's forms run (timers, closing) until the condition holds, at most 10 s.</summary>
    Friend Sub WaitUntil(condition As Func(Of Boolean))
        Dim watch = Diagnostics.Stopwatch.StartNew()
        Do Until condition() OrElse watch.Elapsed.TotalSeconds > 10
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Assert.True(condition())
    End Sub

    Friend Sub Run(steps As Action)
        Dim failure As Exception = Nothing
        Dim worker As New Thread(Sub()
                                     Try
                                         For Each setting As Configuration.SettingsProperty In Settings.Properties
                                             Settings(setting.Name) = New Configuration.SettingsPropertyValue(setting).PropertyValue
                                         Next
                                         steps()
                                     Catch ex As Exception
                                         failure = ex
                                     Finally
                                         For Each form As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                             form.Dispose()
                                         Next
                                     End Try
                                 End Sub)
        worker.SetApartmentState(ApartmentState.STA)
        worker.Start()
        worker.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
    End Sub
End Module
