Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs the program's forms on one thread with a message loop, as MyApplication does (My.Forms is
''' per thread), closes each message box the code shows and keeps its text, and starts the program
''' as MyApplication does: by showing My.Forms.MainClass, whose Load is the start.
''' </summary>
Friend Module App
    Private ReadOnly marshal As Control
    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "fxnewsalert-tests")
    Public ReadOnly FeedFile As String = Path.Combine(Folder, "feed.xml")

    Sub New()
        Directory.CreateDirectory(Folder)
        Dim ready As New ManualResetEvent(False)
        Dim created As Control = Nothing
        Dim ui As New Thread(Sub()
                                 created = New Control()
                                 created.CreateControl()
                                 Dim closer As New Windows.Forms.Timer With {.Interval = 50}
                                 AddHandler closer.Tick, AddressOf CloseMessageBoxes
                                 closer.Start()
                                 ready.Set()
                                 Application.Run()
                             End Sub)
        ui.IsBackground = True
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        ready.WaitOne()
        marshal = created
    End Sub

    Public ReadOnly Property Forms As Global.FXNewsAlert.My.MyProject.MyForms
        Get
            Return Global.FXNewsAlert.My.MyProject.Forms
        End Get
    End Property

    Public ReadOnly Property Settings As Global.FXNewsAlert.My.MySettings
        Get
            Return Global.FXNewsAlert.My.MySettings.Default
        End Get
    End Property

    Public Sub OnUi(ByVal action As Action)
        Dim failure As Exception = Nothing
        marshal.Invoke(Sub()
                           Try
                               action()
                           Catch ex As Exception
                               failure = ex
                           End Try
                       End Sub)
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
    End Sub

    ''' <summary>
    ''' Starts the program on the forms' thread, then has openbox manage the screen as a desktop does,
    ''' and runs the action on the main window: only a window manager minimizes a window, or
    ''' iconifies one shown again without activating it.
    ''' </summary>
    Public Sub StartUnderWindowManager(ByVal action As Action(Of MainClass))
        Dim windowManager As Process = Nothing
        Try
            OnUi(Sub()
                     Dim main As MainClass = Start()
                     windowManager = Process.Start("openbox")
                     Pump(1500)
                     action(main)
                 End Sub)
        Finally
            windowManager.Kill()
        End Try
    End Sub

    ''' <summary>
    ''' Lets the message loop run for a while, so that message boxes are closed and timers tick.
    ''' </summary>
    Public Sub Pump(Optional ByVal milliseconds As Integer = 200)
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While Date.Now < until
    End Sub

    ''' <summary>
    ''' Lets the message loop run until the condition holds or some seconds have passed.
    ''' </summary>
    Public Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 5) As Boolean
        Dim until As Date = Date.Now.AddSeconds(seconds)
        Do Until condition() OrElse Date.Now > until
            Pump(50)
        Loop
        Return condition()
    End Function

    Private Sub CloseMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If box.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box)))
                box.Close()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Starts the program afresh: every window closed, the settings at their defaults with the
    ''' calendar feed and the date address on this machine, then the main window shown.
    ''' </summary>
    Public Function Start(Optional ByVal configure As Action = Nothing) As MainClass
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
            open.Dispose()
        Next
        ' Mono's Reset resets only the values already read, so one is read first to load them all.
        Settings.VolumeSetting.ToString()
        Settings.Reset()
        Settings.NewsFeedLocationSetting = FeedFile
        Settings.InternetDateLocationSetting = "http://localhost:1/"
        If configure IsNot Nothing Then configure()
        Return Launch()
    End Function

    ''' <summary>
    ''' Shows the main window with the settings as they are, as the next start of the program does.
    ''' </summary>
    Public Function Launch() As MainClass
        Messages.Clear()
        Dim main As MainClass = Forms.MainClass
        main.Show()
        Pump()
        Return main
    End Function

    ''' <summary>
    ''' Raises an event on a control, form or timer the way a user or the clock does, through its
    ''' protected On... method.
    ''' </summary>
    Public Sub Raise(ByVal target As Object, ByVal onMethod As String, Optional ByVal args As EventArgs = Nothing)
        If args Is Nothing Then args = EventArgs.Empty
        Dim method As MethodInfo = target.GetType().GetMethod(onMethod, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, {args.GetType()}, Nothing)
        Try
            method.Invoke(target, {args})
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Sub

    Public Sub Click(ByVal control As Control)
        Raise(control, "OnClick")
    End Sub

    ''' <summary>
    ''' One calendar event as the feed gives it, at a time in GMT.
    ''' </summary>
    Public Function FeedEvent(ByVal title As String, ByVal currency As String, ByVal gmt As Date, ByVal impact As String) As String
        Return "<event><title>" & title & "</title><country>" & currency & "</country><date>" & _
            gmt.ToString("MM-dd-yyyy", Globalization.CultureInfo.InvariantCulture) & "</date><time>" & _
            gmt.ToString("h:mmtt", Globalization.CultureInfo.InvariantCulture).ToLowerInvariant() & _
            "</time><impact>" & impact & "</impact><forecast>1.5%</forecast><previous>1.2%</previous></event>"
    End Function

    Public Sub WriteFeed(ParamArray events() As String)
        File.WriteAllText(FeedFile, "<?xml version=""1.0"" encoding=""utf-8""?><weeklyevents>" & String.Join("", events) & "</weeklyevents>")
    End Sub
End Module
