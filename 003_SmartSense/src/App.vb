Imports System.Diagnostics
Imports System.Windows.Forms
''' <summary>
''' Launches an external program and shows a progress bar on its button in Form1.Panel24. After
''' Startuptime timer ticks it embeds the program in a new tab.
''' </summary>
Public Class App

    Private Const SW_MINIMIZE As Int32 = 6
    Private Const SW_MAXIMIZE As Int32 = 3
    Private Const SW_RESTORE As Int32 = 9
    Declare Function ShowWindow Lib "user32" (ByVal hWnd As IntPtr, ByVal nCmdShow As Integer) As Boolean
    Declare Function SetParent Lib "user32" (ByVal hWndChild As IntPtr, ByVal hWndNewParent As IntPtr) As IntPtr

    Public Name As String = "NewApp1"
    Public File As String = ""
    Public Image As Image
    Public Startuptime As Integer = 0


    Private WithEvents timer1 As New Timer
    Public WithEvents ProgressBar1 As New ProgressBar
    Dim i As Integer = 0

    Public ButtonName As String = ""

    Sub New(ByVal Name_ As String, ByVal File_ As String, ByVal Pic As Image, ByVal StartupTime_ As Integer, ByVal ButtonName_ As String)
        Name = Name_
        File = File_
        Image = Pic
        Startuptime = StartupTime_
        ButtonName = ButtonName_
    End Sub

    Dim pinfo As ProcessStartInfo
    Dim p As Process
    Sub Start()
        On Error Resume Next
        ' A second call while the start-up timer is running is ignored.
        If timer1.Enabled Then
            Exit Sub
        End If

        ' One tick per second, so Startuptime counts roughly in seconds.
        timer1.Interval = 1000
        timer1.Enabled = True
        i = 0

        'SHOW WINDOW

        pinfo = New ProcessStartInfo(File)
        p = Process.Start(pinfo)
        ' A program that can't start stops the timer, so no page is built for it.
        If Err.Number <> 0 Then
            timer1.Enabled = False
            Exit Sub
        End If

        ' Waits until the program is idle for input, so that its main window handle can be
        ' minimized.
        Threading.Thread.Sleep(1000)
        p.WaitForInputIdle()
        ShowWindow(p.MainWindowHandle, SW_MINIMIZE)
        'init progressbar
        For Each Ctrl As Control In Form1.Panel24.Controls
            If Ctrl.Name.ToString.ToLower = ButtonName.ToLower Then
                ' The "Initialized" tag marks a button that already holds a progress bar. That bar
                ' is reset and reused, and no second bar is added.
                If "Initialized".Equals(Ctrl.Tag) Then

                    For Each c In Ctrl.Controls
                        If c.GetType.Equals(Me.ProgressBar1.GetType) Then
                            c.Visible = True
                            c.value = 0
                            Exit For
                        End If
                    Next
                Else
                    Ctrl.Tag = "Initialized"
                    Ctrl.Controls.Add(ProgressBar1)
                    ProgressBar1.Location = New Point(Ctrl.Width * 0.5 - ProgressBar1.Width * 0.5, Ctrl.Height * 0.5 - ProgressBar1.Height * 0.5)
                    ProgressBar1.Width = 100
                    ProgressBar1.Height = 20

                End If
                Exit For
            End If
        Next

    End Sub

    Sub tick() Handles timer1.Tick
        ' With Startuptime 5 the bar shows 0, 20, 40, 60 and 80, and the sixth tick embeds the
        ' program. With 0, the first tick embeds it at once, so no division takes place.
        If i = Startuptime Then

            ProgressBar1.Value = 100

            Form1.Panel21.Dock = DockStyle.Fill

            Dim n As New AppPanel
            Dim pageName As String = n.InitializeApp(p)
            Form1.PageCollection1.Add(New TabPage(pageName, n, "App: " & Name))
            ProgressBar1.Value = 0
            ProgressBar1.Visible = False

            timer1.Enabled = False
        Else
            ProgressBar1.Value = 100 * (i / Startuptime)
            i += 1
        End If
    End Sub

End Class
