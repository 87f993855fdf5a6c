Imports System.Collections.Concurrent
Imports System.Diagnostics
Imports System.IO
Imports System.Reflection
Imports System.Threading

''' <summary>
''' The program as its users run it: the SQL Server stand-in on a free loopback port with an empty data
''' folder, the program's connection setting pointed at it, and all forms on one UI thread, where a timer
''' answers each message box and hands each expected dialog to the test.
''' </summary>
Public Class AppFixture
    Implements IDisposable

    Public ReadOnly Root As String
    Public ReadOnly DataDir As String = Path.Combine(Path.GetTempPath(), "xpire-test-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly Answers As New Queue(Of DialogResult)
    Private ReadOnly Expected As New Queue(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
    Private ReadOnly Handled As New HashSet(Of Form)
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private ReadOnly Server As Process
    Private DialogTimer As System.Windows.Forms.Timer
    Private Stuck As Boolean

    Public Sub New()
        Root = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(Root, "stubs"))
            Root = Path.GetDirectoryName(Root.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        Dim dll As String = Directory.GetFiles(Path.Combine(Root, "stubs", "SqlServer", "bin"), "SqlServer.dll", SearchOption.AllDirectories).OrderByDescending(AddressOf File.GetLastWriteTime).First()
        Dim info As New ProcessStartInfo("dotnet", String.Format("""{0}"" --port 0 --data ""{1}"" --schema ""{2}""", dll, DataDir, Path.Combine(Root, "src", "Xpire.sql")))
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        Server = Process.Start(info)
        Environment.SetEnvironmentVariable("PATH", Directory.GetDirectories(Path.Combine(Root, "stubs", "Explorer", "bin"), "path", SearchOption.AllDirectories).OrderByDescending(AddressOf Directory.GetLastWriteTime).First() & Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        Dim line As String = Server.StandardOutput.ReadLine()
        Dim port As String = line.Substring(line.LastIndexOf(":"c) + 1)
        Dim ui As New Thread(AddressOf UiLoop)
        ui.IsBackground = True
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        Run(Sub()
                Settings("ConnectionString") = "Data Source=127.0.0.1," & port & ";Initial Catalog=Xpire;User ID=xpire;Password=xpire;Pooling=False"
                Settings.LIC = ""
                Settings.Username = ""
            End Sub)
    End Sub

    Friend ReadOnly Property Settings As Global.Xpire.My.MySettings
        Get
            Return Global.Xpire.My.MySettings.Default
        End Get
    End Property

    ''' <summary>The program's default form instances, which live on the UI thread.</summary>
    Friend ReadOnly Property Forms As Global.Xpire.My.MyProject.MyForms
        Get
            Return Global.Xpire.My.MyProject.Forms
        End Get
    End Property

    Private Sub UiLoop()
        DialogTimer = New System.Windows.Forms.Timer()
        DialogTimer.Interval = 50
        AddHandler DialogTimer.Tick, AddressOf AnswerDialogs
        DialogTimer.Start()
        For Each job As Action In Work.GetConsumingEnumerable()
            job()
        Next
    End Sub

    ''' <summary>Runs the action on the UI thread and hands back its exception.</summary>
    Public Sub Run(ByVal action As Action)
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim()
            Work.Add(Sub()
                         Try
                             action()
                         Catch ex As Exception
                             failure = ex
                         End Try
                         done.Set()
                     End Sub)
            If Not done.Wait(TimeSpan.FromSeconds(60)) Then
                ' A dialog nobody expected: close every one until the test's action comes back.
                Stuck = True
                done.Wait(TimeSpan.FromSeconds(30))
                Stuck = False
                Throw New TimeoutException("A dialog was left open: " & String.Join(" | ", Messages))
            End If
        End Using
        If failure IsNot Nothing Then Throw New TargetInvocationException(failure.Message, failure)
    End Sub

    ''' <summary>Lets the UI thread handle its messages until the condition holds, at most 20 seconds.</summary>
    Public Function Pump(ByVal condition As Func(Of Boolean)) As Boolean
        Dim until As Date = Now.AddSeconds(20)
        Do Until condition()
            If Now > until Then Return False
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Return True
    End Function

    ''' <summary>The next message boxes are answered with these results; any other gets OK.</summary>
    Public Sub Answer(ByVal ParamArray results As DialogResult())
        For Each r As DialogResult In results
            Answers.Enqueue(r)
        Next
    End Sub

    ''' <summary>When a form of type T is next shown modally, the action gets it once the dialog's own loop runs.</summary>
    Public Sub Expect(Of T As Form)(ByVal action As Action(Of T))
        Expect(Function(f) TypeOf f Is T, Sub(f) action(DirectCast(f, T)))
    End Sub

    ''' <summary>When a modal form that fits is next shown, the action gets it.</summary>
    Public Sub Expect(ByVal fits As Func(Of Form, Boolean), ByVal action As Action(Of Form))
        Expected.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(fits, action))
    End Sub

    Public Function LastMessage() As String
        Return If(Messages.Count = 0, "", Messages(Messages.Count - 1))
    End Function

    ''' <summary>Marks the shown form as dealt with until it is hidden again.</summary>
    Private Sub Take(ByVal f As Form)
        Handled.Add(f)
        Dim hidden As EventHandler = Nothing
        hidden = Sub()
                     If f.Visible Then Return
                     Handled.Remove(f)
                     RemoveHandler f.VisibleChanged, hidden
                 End Sub
        AddHandler f.VisibleChanged, hidden
    End Sub

    Private Sub AnswerDialogs(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Stuck AndAlso f.Modal Then f.DialogResult = DialogResult.Cancel
            If Not f.Visible OrElse Handled.Contains(f) Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Take(f)
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.OK)
            ElseIf f.Modal AndAlso Expected.Count > 0 AndAlso Expected.Peek().Key(f) Then
                Take(f)
                Dim action As Action(Of Form) = Expected.Dequeue().Value
                f.BeginInvoke(New Action(Sub() action(f)))
            End If
        Next
    End Sub

    ''' <summary>Starts the program at SPLASH; with no licence stored, Trial is chosen. Ends at Login.</summary>
    Public Sub StartToLogin()
        If Settings.LIC = "" Then
            Expect(Of License_12)(Sub(f)
                                      f.rb_Trial.Checked = True
                                      f.BTNOK.PerformClick()
                                  End Sub)
        End If
        Forms.SPLASH.Show()
        Assert.True(Pump(Function() Forms.Login.Visible), "Login did not show")
    End Sub

    ''' <summary>Signs in through Login and hands back the main window.</summary>
    Public Function SignIn(ByVal user As String, ByVal password As String) As menu_utama
        StartToLogin()
        Forms.Login.TXTName.Text = user
        Forms.Login.TXTPass.Text = password
        Forms.Login.btnLogin.PerformClick()
        Assert.True(Pump(Function() Main() IsNot Nothing), "The main window did not show: " & LastMessage())
        Return Main()
    End Function

    Public Function Main() As menu_utama
        Return Application.OpenForms.OfType(Of menu_utama)().FirstOrDefault(Function(f) f.Visible)
    End Function

    ''' <summary>The page the main window shows.</summary>
    Public Function Page(Of T As Control)() As T
        Return DirectCast(Main().PNLUtama.Controls(0), T)
    End Function

    ''' <summary>Closes what a test left open, back to no window shown.</summary>
    Public Sub Reset()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If TypeOf f Is menu_utama Then f.Close()
        Next
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
        Application.DoEvents()
        Messages.Clear()
        Handled.Clear()
        Answers.Clear()
        Expected.Clear()
    End Sub

    ''' <summary>How many of today's log lines hold the text.</summary>
    Public Function LogCount(ByVal text As String) As Integer
        Return New c_Log().SearchLog_Select(Format(Today, "MM/dd/yyy"), text).Tables(0).Rows.Count
    End Function

    ''' <summary>The drop-down menu item with this text.</summary>
    Public Function MenuItem(ByVal menu As ComponentFactory.Krypton.Toolkit.KryptonContextMenu, ByVal text As String) As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
        Return menu.Items.OfType(Of ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems)().SelectMany(Function(g) g.Items).OfType(Of ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem)().First(Function(i) i.Text = text)
    End Function

    ''' <summary>Raises a control's event as a user's action would, through its protected On... method.</summary>
    Public Sub Fire(ByVal control As Object, ByVal onEvent As String, ByVal args As EventArgs)
        control.GetType().GetMethod(onEvent, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public, Nothing, New Type() {args.GetType()}, Nothing).Invoke(control, New Object() {args})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Work.CompleteAdding()
        If Not Server.HasExited Then Server.Kill()
    End Sub
End Class

<CollectionDefinition("Program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of AppFixture)
End Class
