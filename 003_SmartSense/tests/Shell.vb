Imports System.Threading

' SmartSense started once, as its start command starts it (My.Application, single instance), on
' a UI thread of its own. The tests run their steps on that thread, where Form1, KBOARD and the
' other forms are the program's own default instances.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
Public Module Shell
    Private ReadOnly Main As Form = Start()

    Private Function Start() As Form
        Dim ui As New Thread(Sub() Global.SmartSense.My.MyApplication.Main(New String() {}))
        ui.SetApartmentState(ApartmentState.STA)
        ui.IsBackground = True
        ui.Start()
        ' At the runner's exit the program ends as closing it ends it, not aborted amid a paint.
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub()
                                                            OnUI(Sub() Application.Exit())
                                                            ui.Join(10000)
                                                        End Sub
        Dim deadline As Date = Now.AddSeconds(30)
        Do Until Application.OpenForms("Form1") IsNot Nothing AndAlso Application.OpenForms("Form1").Visible
            If Now > deadline Then Throw New TimeoutException("SmartSense's main window did not open")
            Thread.Sleep(100)
        Loop
        Return Application.OpenForms("Form1")
    End Function

    Friend ReadOnly Property Forms As Global.SmartSense.My.MyProject.MyForms
        Get
            Return Global.SmartSense.My.MyProject.Forms
        End Get
    End Property

    Public Function OnUI(Of T)(ByVal f As Func(Of T)) As T
        Return Main.Invoke(f)
    End Function

    Public Sub OnUI(ByVal a As Action)
        Main.Invoke(a)
    End Sub

    ''' <summary>Runs a command on the UI thread as CommandRunner is run; returns Execute's answer.</summary>
    Public Function Run(ByVal command As String, Optional ByVal parameter As String = "") As String
        Return OnUI(Function() Global.SmartSense.CommandRunner.Execute(command, parameter))
    End Function

    ''' <summary>Shows a form with a focused text box, for the keys that the commands send, and waits until it is active.</summary>
    Public Function FocusedTextBox() As TextBox
        Dim t As TextBox = OnUI(Function()
                                    Dim f As New Form With {.Text = "typing"}
                                    f.Controls.Add(New TextBox With {.Multiline = True, .Dock = DockStyle.Fill})
                                    f.Show()
                                    Return f.Controls(0)
                                End Function)
        WaitFor(Function()
                    If Form.ActiveForm Is t.FindForm() AndAlso t.Focused Then Return True
                    t.FindForm().Activate()
                    t.Focus()
                    Return False
                End Function)
        Return t
    End Function

    ''' <summary>Waits, with the UI thread running, until the check holds on it.</summary>
    Public Function WaitFor(ByVal check As Func(Of Boolean), Optional ByVal seconds As Integer = 10) As Boolean
        Dim deadline As Date = Now.AddSeconds(seconds)
        Do Until OnUI(check)
            If Now > deadline Then Return False
            Thread.Sleep(50)
        Loop
        Return True
    End Function
End Module
