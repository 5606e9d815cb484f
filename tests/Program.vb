Imports System.IO
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test the way the program runs: on a UI thread of its own, where the default form
''' instances (fBalk, Trail, ...) are new, over a fresh RememberAll.dat beside the exe.
''' </summary>
Friend Module Program

    Public ReadOnly Property Forms As Global.Galrivio.My.MyProject.MyForms
        Get
            Return Global.Galrivio.My.MyProject.Forms
        End Get
    End Property

    Public ReadOnly Property Bar As fBalk
        Get
            Return Forms.fBalk
        End Get
    End Property

    ''' <summary>Runs body on a new STA thread with a fresh database, then disposes its forms.</summary>
    Public Sub Run(ByVal body As Action)
        ' Mono sometimes fails to set up ThreadAbortException while the runner shuts down, and
        ' dies; setting it up here, while the runtime is whole, avoids that.
        Runtime.CompilerServices.RuntimeHelpers.RunClassConstructor(GetType(ThreadAbortException).TypeHandle)
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    File.Delete(Path.Combine(Application.StartupPath, "RememberAll.dat"))
                                    body()
                                Catch ex As Exception
                                    failure = ExceptionDispatchInfo.Capture(ex)
                                Finally
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                        f.Dispose()
                                    Next
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        t.Join()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>
    ''' Starts the bar as My.Application does. The framework folder comes from the dotnetruntime
    ''' stand-in, as a Yes to the install question gives it; the trial's Trail dialog is closed
    ''' with its own button.
    ''' </summary>
    Public Sub StartBar()
        If Not Directory.Exists("C:\Windows\Microsoft.NET\Framework\v3.5") Then
            Shell(Application.StartupPath + "\dotnetruntime.exe", AppWinStyle.NormalFocus, True)
        End If
        AddHandler Forms.Trail.Shown, Sub() Forms.Trail.butGoOn.PerformClick()
        Bar.Show()
        Application.DoEvents()
    End Sub

    ''' <summary>Raises a control's own event through its On... method, as a mouse or key would.</summary>
    Public Sub Raise(ByVal target As Object, ByVal onEvent As String, ByVal e As EventArgs)
        target.GetType.GetMethod(onEvent, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {e})
    End Sub

    ''' <summary>Closes the next message box this thread shows, as its OK button would.</summary>
    Public Sub AnswerNextMessageBox()
        Dim t As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim box As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType.Name = "MessageBoxForm")
                               If box Is Nothing Then Exit Sub
                               t.Dispose()
                               box.DialogResult = DialogResult.OK
                           End Sub
        t.Start()
    End Sub

    Public Function Db(ByVal sql As String, ByVal ParamArray arg() As String) As String
        Return ERMdata.GetText(sql, arg)
    End Function
End Module
