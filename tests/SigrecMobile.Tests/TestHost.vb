Imports System.Reflection
Imports System.Threading
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: the stand-in service on 127.0.0.1:18085 (app.config points the program
''' at it), a program folder with a sigrec.sdf made from src/sigrec.sql, and one thread for every
''' screen, as the program has one.
''' </summary>
Module TestHost
    Public ReadOnly Port As Integer = 18085
    Public ReadOnly ProgramFolder As String = Path.Combine(Path.GetTempPath(), "sigrec-tests-" & Guid.NewGuid().ToString("N"))
    Private server As AcsControlServices.AcsServer
    Private uiThread As Thread
    Private ReadOnly work As New Concurrent.BlockingCollection(Of Action)

    ''' <summary>
    ''' Starts the stand-in, runs InitApplication on the program folder and fetches the cities and
    ''' branches, once.
    ''' </summary>
    Public Sub Start()
        If server IsNot Nothing Then Return
        Dim bin As String = AppDomain.CurrentDomain.BaseDirectory
        server = New AcsControlServices.AcsServer(Port, Path.Combine(bin, "data.xml"), Path.Combine(bin, "update"))
        server.Start()
        Directory.CreateDirectory(ProgramFolder)
        Directory.CreateDirectory("/Temp")
        MakeDatabase(Path.Combine(ProgramFolder, "sigrec.sdf"))
        _Definitions.CurrentDirectory = ProgramFolder
        Device.widthDisplay = 240
        OnUi(Sub() _Jobs.serviceApplication.InitApplication())
        Call New ServiceRemote().Synchronize()
    End Sub

    Public Sub MakeDatabase(ByVal file As String)
        Using cn As New SqliteConnection("Data Source=" & file)
            cn.Open()
            Using cmd As New SqliteCommand(IO.File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "sigrec.sql")), cn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Runs the action on the one screen thread and rethrows what it throws.
    ''' </summary>
    Public Sub OnUi(ByVal action As Action)
        If uiThread Is Nothing Then
            uiThread = New Thread(Sub()
                                      For Each item As Action In work.GetConsumingEnumerable()
                                          item()
                                      Next
                                  End Sub)
            uiThread.IsBackground = True
            uiThread.SetApartmentState(ApartmentState.STA)
            uiThread.Start()
        End If
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim()
            work.Add(Sub()
                         Try
                             action()
                         Catch ex As Exception
                             failure = ex
                         Finally
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then Throw New TargetInvocationException(failure.Message, failure)
    End Sub

    ''' <summary>
    ''' Once a visible form of that type name is open on the screen thread, hands it to the action.
    ''' Call on the screen thread before what opens it: a modal form's loop runs the timer.
    ''' </summary>
    Public Sub WhenOpen(ByVal typeName As String, ByVal action As Action(Of Form))
        Dim timer As New System.Windows.Forms.Timer()
        timer.Interval = 100
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If f.GetType().Name = typeName AndAlso f.Visible Then
                                           timer.Stop()
                                           action(f)
                                           Return
                                       End If
                                   Next
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' Answers the next message box with the given button and returns a function that gives its
    ''' text once it has been answered.
    ''' </summary>
    Public Function AnswerMessageBox(ByVal answer As DialogResult) As Func(Of String)
        Dim text As String = Nothing
        WhenOpen("MessageBoxForm", Sub(f)
                                       text = CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                                       f.DialogResult = answer
                                   End Sub)
        Return Function() text
    End Function

    ''' <summary>
    ''' Raises a control's event the way a click or a key does, through its protected On method.
    ''' </summary>
    Public Sub Raise(ByVal control As Control, ByVal onMethod As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(onMethod, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, New Object() {e})
    End Sub

    ''' <summary>
    ''' Signs in through the sign-in screen as the program does, creating it the first time: by the
    ''' menu item, or by Enter in the password.
    ''' </summary>
    Public Sub SignIn(ByVal user As String, ByVal password As String, Optional ByVal withEnter As Boolean = False)
        If _IndexFrm Is Nothing Then _IndexFrm = New IndexFrm()
        _IndexFrm.Show()
        _IndexFrm.TxtUser.Text = user
        _IndexFrm.TxtPassword.Text = password
        _IndexFrm.CmbCity.SelectedIndex = 0
        If withEnter Then
            Raise(_IndexFrm.TxtPassword, "OnKeyDown", New KeyEventArgs(Keys.Enter))
            Raise(_IndexFrm.TxtPassword, "OnKeyUp", New KeyEventArgs(Keys.Enter))
        Else
            _IndexFrm.MILogin.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Lets the screen thread handle what is waiting for it, as the program's loop would, until the
    ''' condition holds or the time is up.
    ''' </summary>
    Public Sub PumpUntil(ByVal condition As Func(Of Boolean), ByVal milliseconds As Integer)
        Dim until As DateTime = DateTime.Now.AddMilliseconds(milliseconds)
        While DateTime.Now < until AndAlso Not condition()
            Application.DoEvents()
            Thread.Sleep(20)
        End While
    End Sub
End Module
