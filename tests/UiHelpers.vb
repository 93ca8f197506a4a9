Imports System.Threading

''' <summary>
''' Runs the program's forms on one UI thread, as the program does, and answers the message
''' boxes they show. The tests call Ui.Run for code that returns at once, Ui.Post for code that
''' may show a modal box, and Ui.WaitFor to pump until the job is done.
''' </summary>
Public Module Ui
    Private host As Form
    ''' <summary>Texts and titles of the message boxes answered so far.</summary>
    Public Messages As New List(Of String)
    ''' <summary>The answer given to the next boxes: Yes (or OK where there is no Yes), or No.</summary>
    Public Answer As DialogResult = DialogResult.Yes
    ''' <summary>Called on the UI thread for every other open form at each poll (dialogs).</summary>
    Public Dialogs As Action(Of Form)
    Public ReadOnly Repo As String = Find_repo()
    Public ReadOnly Work As String = Path.Combine(Path.GetTempPath(), "ffgui_tests_" & Process.GetCurrentProcess().Id)

    Private Function Find_repo() As String
        Dim d As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(d, "stubs", "ffmpeg"))
            d = Path.GetDirectoryName(d.TrimEnd("/"c))
        Loop
        Return d
    End Function

    ''' <summary>Starts the UI thread once and points the program at stubs/ffmpeg and Work.</summary>
    Public Sub Start()
        If host IsNot Nothing Then Exit Sub
        Directory.CreateDirectory(Work)
        Dim ready As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                host = New Form()
                                Dim h = host.Handle
                                ready.Set()
                                Application.Run()
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        ready.WaitOne()
        Run(Sub()
                My.Settings.ffmpeg_path = Path.Combine(Repo, "stubs", "ffmpeg")
                My.Settings.t_folder = Work & "\"
                target_folder = Work & "\"
                destination_folder = target_folder
                F_Info()
                FP_Info()
                FL_Info()
            End Sub)
    End Sub

    Public Sub Run(a As Action)
        Start()
        host.Invoke(a)
    End Sub

    Public Function [Get](Of T)(f As Func(Of T)) As T
        Start()
        Return CType(host.Invoke(f), T)
    End Function

    Public Sub Post(a As Action)
        Start()
        host.BeginInvoke(a)
    End Sub

    ''' <summary>
    ''' Pumps until cond holds on the UI thread, answering boxes meanwhile; fails after seconds.
    ''' </summary>
    Public Sub WaitFor(cond As Func(Of Boolean), Optional seconds As Integer = 60)
        Dim until As Date = Now.AddSeconds(seconds)
        Do
            If [Get](Function() Answer_boxes() AndAlso cond()) Then Exit Sub
            If Now > until Then Throw New TimeoutException("UI condition not met; boxes: " & String.Join(" | ", Messages))
            Thread.Sleep(100)
        Loop
    End Sub

    Private Function Answer_boxes() As Boolean
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f Is host Then Continue For
            If f.GetType().Name.Contains("MessageBox") Then
                Dim fi = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Messages.Add(f.Text & ": " & If(fi Is Nothing, "", CStr(fi.GetValue(f))))
                Dim buttons = f.Controls.OfType(Of Button)().ToList()
                ' Mono's box buttons carry no DialogResult: they are found by their text.
                Dim b = buttons.FirstOrDefault(Function(x) x.Text.Replace("&", "") = Answer.ToString())
                If b Is Nothing Then b = buttons.FirstOrDefault(Function(x) x.Text.Replace("&", "") = "OK")
                If b Is Nothing Then f.Close() Else b.PerformClick()
            ElseIf Dialogs IsNot Nothing Then
                Dialogs(f)
            End If
        Next
        Return True
    End Function

    ''' <summary>Answers Mono's folder dialog, a form that keeps its FolderBrowserDialog in "owner", with folder.</summary>
    Public Sub Choose_folder(f As Form, folder As String)
        Dim dlg = f.GetType().GetField("owner", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        If dlg Is Nothing OrElse Not TypeOf dlg.GetValue(f) Is FolderBrowserDialog Then Exit Sub
        CType(dlg.GetValue(f), FolderBrowserDialog).SelectedPath = folder
        f.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
    End Sub

    ''' <summary>The open forms of type T on the UI thread.</summary>
    Public Function Open_count(Of T As Form)() As Integer
        Return [Get](Function() Application.OpenForms.OfType(Of T)().Count(Function(f) Not f.IsDisposed))
    End Function

    ''' <summary>Makes a clip with ffmpeg's test sources; args come before the output.</summary>
    Public Function Make_clip(name As String, args As String) As String
        Start()
        Dim out As String = Path.Combine(Work, name)
        Dim p = Process.Start(New ProcessStartInfo("ffmpeg", "-v error -y " & args & " """ & out & """") With {.UseShellExecute = False})
        p.WaitForExit()
        Return out
    End Function

    ''' <summary>Makes file the source through Form2, as the program does, and waits for Form1.</summary>
    Public Sub Select_source(file As String)
        Run(Sub() My.Forms.Form2.Source_select(file))
        WaitFor(Function() My.Forms.Form1.Visible)
    End Sub
End Module
