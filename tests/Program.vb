Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program once, as its own start does (My.Application.Run, Radionics as the main form),
''' on one UI thread with a temporary HOME that holds a copy of the data folder; each test runs its
''' steps on that thread. Answers the modal message boxes and file dialogs that a step opens, from a
''' WinForms timer, so that the tests go through the real menu handlers.
''' </summary>
Friend Module Program
    Public ReadOnly Home As String = Path.Combine(Path.GetTempPath(), "vri-tests-" & Guid.NewGuid().ToString("N"))
    ''' <summary>The texts of the message boxes answered so far.</summary>
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly answers As New Queue(Of Object)
    Private WithEvents answerTimer As System.Windows.Forms.Timer
    Private uiThread As Thread
    Private unanswered As Date?
    Private running As Boolean
    Private ReadOnly pending As New Concurrent.ConcurrentQueue(Of Action)

    Public ReadOnly Property Forms As Virtual_Instrument.My.MyProject.MyForms
        Get
            Return Virtual_Instrument.My.MyProject.Forms
        End Get
    End Property

    Public ReadOnly Property Settings As Virtual_Instrument.My.MySettings
        Get
            Return Virtual_Instrument.My.MySettings.Default
        End Get
    End Property

    ''' <summary>The data folder, as the program finds it in HOME.</summary>
    Public ReadOnly Property Data As String
        Get
            Return Path.Combine(Home, "Virtual_Radionic_Instrument")
        End Get
    End Property

    ''' <summary>The file in which the desktop's opener notes each document handed to it.</summary>
    Public ReadOnly Property Opened As String
        Get
            Return Path.Combine(Home, "opened.txt")
        End Get
    End Property

    ''' <summary>Runs a test's steps on the program's UI thread, starting the program first.</summary>
    Public Sub Ui(ByVal steps As Action)
        If uiThread Is Nothing Then Start()
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        pending.Enqueue(Sub()
                            Try
                                ' The pictures of the test before load first, as they would at a user's pace.
                                Pump(150)
                                steps()
                            Catch ex As Exception
                                failure = ex
                            Finally
                                answers.Clear()
                                done.Set()
                            End Try
                        End Sub)
        done.Wait()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>The data folder that the repository ships.</summary>
    Public ReadOnly Source As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "Virtual_Radionic_Instrument"))

    Private Sub Start()
        CopyFolder(Source, Data)
        Environment.SetEnvironmentVariable("HOME", Home)
        ' The settings too are kept in that HOME, so that each run starts from the first run's values.
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Path.Combine(Home, ".local", "share"))
        ' The desktop's opener: a script that notes the documents handed to it.
        Dim opener As String = Path.Combine(Directory.CreateDirectory(Path.Combine(Home, "bin")).FullName, "xdg-open")
        IO.File.WriteAllText(opener, "#!/bin/sh" & vbLf & "echo ""$1"" >> """ & Opened & """" & vbLf)
        Process.Start("chmod", "+x """ & opener & """").WaitForExit()
        Environment.SetEnvironmentVariable("PATH", Path.GetDirectoryName(opener) & ":" & Environment.GetEnvironmentVariable("PATH"))
        ' The user of the tests has the advanced functions on.
        Settings.advanced = True
        Settings.Save()
        uiThread = New Thread(Sub()
                            ' The steps of the tests are taken from a timer of this thread, which the
                            ' program's own message loop runs.
                            Dim poll As New System.Windows.Forms.Timer With {.Interval = 20}
                            AddHandler poll.Tick, Sub()
                                                      Dim steps As Action = Nothing
                                                      If running OrElse Forms.Radionics.Visible = False OrElse Not pending.TryDequeue(steps) Then Exit Sub
                                                      running = True
                                                      steps()
                                                      running = False
                                                  End Sub
                            poll.Start()
                            answerTimer = New System.Windows.Forms.Timer With {.Interval = 50}
                            answerTimer.Start()
                            Virtual_Instrument.My.MyProject.Application.Run(New String() {})
                        End Sub)
        uiThread.SetApartmentState(ApartmentState.STA)
        uiThread.IsBackground = True
        uiThread.Start()
    End Sub

    Public Sub CopyFolder(ByVal source As String, ByVal target As String)
        Directory.CreateDirectory(target)
        For Each f As String In Directory.GetFiles(source)
            File.Copy(f, Path.Combine(target, Path.GetFileName(f)), True)
        Next
        For Each d As String In Directory.GetDirectories(source)
            CopyFolder(d, Path.Combine(target, Path.GetFileName(d)))
        Next
    End Sub

    ''' <summary>
    ''' Answers the next modal windows in turn: a DialogResult closes a message box or dialog with
    ''' that result; a path is typed into a file dialog, or chosen in a folder dialog, and confirmed.
    ''' </summary>
    Public Sub Answer(ByVal ParamArray replies() As Object)
        For Each reply As Object In replies
            answers.Enqueue(reply)
        Next
    End Sub

    ''' <summary>
    ''' A modal window that no answer waits for is closed after five seconds, its text kept in
    ''' Messages, so that a test fails instead of hanging.
    ''' </summary>
    Private Sub answerTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles answerTimer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not (f.Modal AndAlso f.Visible) Then Continue For
            If answers.Count = 0 Then
                If unanswered Is Nothing Then unanswered = Now
                If Now > unanswered.Value.AddSeconds(5) Then
                    Messages.Add("unanswered: " & f.Text & " " & CStr(Field(f, "msgbox_text")))
                    f.DialogResult = DialogResult.Cancel
                    unanswered = Nothing
                End If
                Exit Sub
            End If
            unanswered = Nothing
            Dim reply As Object = answers.Dequeue()
            Dim dialog As Object = Field(f, "owner")
            If TypeOf reply Is String AndAlso TypeOf dialog Is FolderBrowserDialog Then
                CType(dialog, FolderBrowserDialog).SelectedPath = CStr(reply)
                f.DialogResult = DialogResult.OK
            ElseIf TypeOf reply Is String Then
                CType(Field(dialog, "fileNameComboBox"), ComboBox).Text = CStr(reply)
                CType(Field(dialog, "openSaveButton"), Button).PerformClick()
            Else
                Messages.Add(CStr(Field(f, "msgbox_text")))
                f.DialogResult = CType(reply, DialogResult)
            End If
            Exit Sub
        Next
    End Sub

    ''' <summary>Raises a timer's Tick, as its interval does.</summary>
    Public Sub Tick(ByVal timer As System.Windows.Forms.Timer)
        GetType(System.Windows.Forms.Timer).GetMethod("OnTick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(timer, {EventArgs.Empty})
    End Sub

    ''' <summary>Runs a step each time the UI thread's timers tick, while the program waits in its own loop.</summary>
    Public Function Meanwhile(ByVal stepRun As Action) As System.Windows.Forms.Timer
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 20}
        AddHandler timer.Tick, Sub() stepRun()
        timer.Start()
        Return timer
    End Function

    Public Sub Click(ByVal box As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box, {EventArgs.Empty})
    End Sub

    Private Function Field(ByVal target As Object, ByVal name As String) As Object
        If target Is Nothing Then Return Nothing
        Dim t As Type = target.GetType()
        Do While t IsNot Nothing
            Dim info As FieldInfo = t.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
            If info IsNot Nothing Then Return info.GetValue(target)
            t = t.BaseType
        Loop
        Return Nothing
    End Function

    ''' <summary>Lets the UI thread work for the given time, as the program's own waits do.</summary>
    Public Sub Pump(ByVal milliseconds As Integer)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do While Now < until
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub
End Module
