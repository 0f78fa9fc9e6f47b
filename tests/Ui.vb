Imports System.Reflection
Imports System.Threading
Imports Application = System.Windows.Forms.Application


''' <summary>
''' Runs the program's forms on one UI thread, starts the main window as My.Application does, and
''' answers message boxes and file dialogs as a user would.
''' </summary>
Public Module Ui
    Public Const Product As String = "Tech Speech"
    Private host As Control

    Public ReadOnly Property Docs As String
        Get
            Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "Tech Speech")
        End Get
    End Property

    Public ReadOnly Property Main As frmMain
        Get
            Return Tech_Speech.My.MyProject.Forms.frmMain
        End Get
    End Property

    Public ReadOnly Property Options As frmOptions
        Get
            Return Tech_Speech.My.MyProject.Forms.frmOptions
        End Get
    End Property

    Public ReadOnly Property Reminder As frmReminder
        Get
            Return Tech_Speech.My.MyProject.Forms.frmReminder
        End Get
    End Property

    ''' <summary>Runs the body on the UI thread, which has its own message loop.</summary>
    Public Sub Run(ByVal body As Action)
        If host Is Nothing Then
            Dim ready As New ManualResetEvent(False)
            Dim t As New Thread(Sub()
                                    host = New Control()
                                    host.CreateControl()
                                    ready.Set()
                                    Application.Run()
                                End Sub)
            t.SetApartmentState(ApartmentState.STA)
            t.IsBackground = True
            t.Start()
            ready.WaitOne()
        End If
        Dim failure As Exception = Nothing
        host.Invoke(Sub()
                        Try
                            body()
                        Catch ex As Exception
                            failure = ex
                        End Try
                    End Sub)
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Pumps messages until the condition holds; False when the time ran out.</summary>
    Public Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Double = 15) As Boolean
        Dim until As Date = Date.Now.AddSeconds(seconds)
        Do Until condition()
            If Date.Now > until Then Return False
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        Return True
    End Function

    Public Sub Pump(ByVal seconds As Double)
        WaitFor(Function() False, seconds)
    End Sub

    ''' <summary>
    ''' Fresh settings and Documents, then the main window shown (its Load run). Setup writes the
    ''' files that Load reads; use counts are stored before the start to reach the trial gate.
    ''' </summary>
    Public Function Start(Optional ByVal setup As Action = Nothing, Optional ByVal fresh As Boolean = True) As frmMain
        Tech_Speech.My.MyProject.Forms.frmMain = Nothing
        Tech_Speech.My.MyProject.Forms.frmOptions = Nothing
        Tech_Speech.My.MyProject.Forms.frmReminder = Nothing
        Tech_Speech.My.MyProject.Forms.frmAbout = Nothing
        Tech_Speech.My.MyProject.Forms.frmHelp = Nothing
        Tech_Speech.My.MyProject.Forms.frmActivation = Nothing
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If f.Name = "Character" Then f.Dispose()
        Next
        If fresh Then
            Try
                DeleteSetting(Product)
            Catch ex As ArgumentException
            End Try
            If Directory.Exists(Docs) Then Directory.Delete(Docs, True)
        End If
        If setup IsNot Nothing Then setup()
        Main.Show()
        Assert.True(WaitFor(Function() Main.Visible AndAlso Main.FormLoading))
        Return Main
    End Function

    ''' <summary>What the character's window shows: its name and what it is saying.</summary>
    Public Function Says() As String
        Dim w As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Name = "Character" AndAlso x.Visible)
        Return If(w Is Nothing, "", w.Controls(0).Text)
    End Function

    Public Sub Write(ByVal name As String, ByVal ParamArray lines As String())
        Directory.CreateDirectory(Path.Combine(Docs, "Wave Files"))
        File.WriteAllLines(Path.Combine(Docs, name), lines)
    End Sub

    ''' <summary>Invokes a handler that the program joins to a control, as its click does.</summary>
    Public Sub Click(ByVal target As Object, ByVal handler As String, Optional ByVal e As EventArgs = Nothing)
        GetType(frmMain).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main, New Object() {target, If(e, EventArgs.Empty)})
    End Sub

    Private Function Find(Of T As Control)(ByVal parent As Control, ByVal match As Func(Of T, Boolean)) As T
        For Each c As Control In parent.Controls
            Dim hit As T = TryCast(c, T)
            If hit IsNot Nothing AndAlso match(hit) Then Return hit
            hit = Find(c, match)
            If hit IsNot Nothing Then Return hit
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Runs the action while a timer answers each message box with the first of the buttons that
    ''' it shows (e.g. "OK", "Yes"), and each file dialog with the file name given, or Cancel when
    ''' none is left. Returns the texts of the message boxes that were shown.
    ''' </summary>
    Public Function Answering(ByVal action As Action, ByVal answers As String(), Optional ByVal files As String() = Nothing) As List(Of String)
        Dim shown As New List(Of String)
        Dim fileQueue As New Queue(Of String)(If(files, New String() {}))
        Dim handled As New HashSet(Of Form)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                    If Not f.Visible OrElse handled.Contains(f) Then Continue For
                    Dim kind As String = f.GetType().Name
                    If kind = "MessageBoxForm" OrElse (f.Modal AndAlso kind <> "DialogForm") Then
                        handled.Add(f)
                        Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                        shown.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                        Dim b As Button = Find(Of Button)(f, Function(x) answers.Contains(x.Text.Replace("&", "")))
                        If b Is Nothing Then b = Find(Of Button)(f, Function(x) True)
                        b.PerformClick()
                    ElseIf kind = "DialogForm" Then
                        handled.Add(f)
                        If fileQueue.Count > 0 Then
                            Find(Of ComboBox)(f, Function(x) x.DropDownStyle = ComboBoxStyle.DropDown).Text = fileQueue.Dequeue()
                            ' Clicked after this tick, so a message box that the click shows is answered too.
                            f.BeginInvoke(New MethodInvoker(AddressOf Find(Of Button)(f, Function(x) x.Text.Replace("&", "") = "Save" OrElse x.Text.Replace("&", "") = "Open").PerformClick))
                        Else
                            Find(Of Button)(f, Function(x) x.Text.Replace("&", "") = "Cancel").PerformClick()
                        End If
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
            Pump(0.3)
        Finally
            timer.Dispose()
        End Try
        Return shown
    End Function
End Module
