Imports System.Runtime.InteropServices
Imports System.Text

''' <summary>
''' Declarations of user32 and kernel32 window functions, plus helpers that speak a message and turn
''' spoken dates into day, month and year.
''' </summary>
Module API
    Public Declare Function ShowWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal nCmdShow As Integer) As Integer
    Public Const SW_MAXIMIZE = 3
    Public Const SW_SHOW = 5
    Public Declare Function GetForegroundWindow Lib "user32" () As IntPtr
    Public Declare Function MoveWindow Lib "user32.dll" (ByVal hwnd As IntPtr, ByVal x As Integer, ByVal y As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal bRepaint As Integer) As Integer
    Public Declare Function IsWindowVisible Lib "user32.dll" (ByVal hwnd As IntPtr) As Boolean
    Public Declare Function FindWindow Lib "user32" Alias "FindWindowA" (ByVal lpClassName As String, ByVal lpWindowName As String) As IntPtr

    Public Declare Function FindWindowEx Lib "user32" Alias "FindWindowExA" (ByVal hWnd1 As IntPtr, ByVal hWnd2 As IntPtr, ByVal lpsz1 As String, ByVal lpsz2 As String) As IntPtr

    Public Declare Function SendMessageLong Lib "user32" Alias "SendMessageA" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr
    Public Const LB_SETCURSEL = 390
    'Header - User Defined_Type
    'Cmpnt - RECT
    'Cmpnt - Left
    'Cmpnt - Top
    'Cmpnt - Right
    'Cmpnt - Bottom
    Public Declare Function GetWindowRect Lib "user32" (ByVal hwnd As Integer, ByRef lpRect As RECT) As Integer

    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    Public Declare Function SetWindowPos Lib "user32" (ByVal hwnd As IntPtr, ByVal hWndInsertAfter As IntPtr, ByVal x As Integer, ByVal y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal wFlags As Integer) As Integer

    Public Structure RECT
        Dim Left As Integer
        Dim Top As Integer
        Dim Right As Integer
        Dim Bottom As Integer
    End Structure

    Public Declare Function SetCursorPos Lib "user32" Alias "SetCursorPos" (ByVal p As Point) As Integer

    Public Declare Sub GetWindowText Lib "user32.dll" Alias "GetWindowTextA" (ByVal hWnd As Integer, ByVal lpString As StringBuilder, ByVal nMaxCount As Integer)

    <DllImport("user32.dll", EntryPoint:="EnumWindows", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True, CallingConvention:=CallingConvention.StdCall)> _
    Public Function EnumWindowsDllImport(ByVal callback As EnumWindowsCallback, ByVal lParam As Integer) As Integer
    End Function
    Public Delegate Function EnumWindowsCallback(ByVal hWnd As Integer, ByVal lParam As Integer) As Boolean

    <DllImport("user32.dll")> _
    Public Function WindowFromPoint(ByVal Point As System.Drawing.Point) As IntPtr
    End Function

    Public Declare Function GetWindow Lib "user32.dll" (ByVal hwnd As Integer, ByVal wCmd As Integer) As Integer
    Public Const GW_OWNER = 4

    Public Declare Function GetWindowLong Lib "user32.dll" Alias "GetWindowLongA" (ByVal hwnd As Integer, ByVal nIndex As Integer) As Integer
    Public Const GWL_EXSTYLE = (-20)
    Public Const WS_EX_TOOLWINDOW = &H80
    Public Const WS_EX_APPWINDOW = &H40000

    Public Declare Function GetParent Lib "user32.dll" (ByVal hwnd As Integer) As Integer

    Public Declare Function GetClassName Lib "user32.dll" Alias "GetClassNameA" (ByVal hwnd As Integer, ByVal lpClassName As StringBuilder, ByVal cch As Integer) As Integer

    ''' <summary>
    ''' Does nothing while Form1.mute is True. Because of On Error Resume Next, a failing step is
    ''' skipped and the later steps still run, but the synthesizer starts only once "Text" is written.
    ''' </summary>
    Public Sub Speak(ByVal Text As String)
        On Error Resume Next
        Select Case True
            Case Form1.mute = False
                Form1.SpeechLBL.Text = Text
                Dim MsgX As New MsgX
                MsgX.ShowMessage(Text, 3050)
                ' The file "Text" in the working directory is overwritten, not appended, before
                ' SpeechSynthesis.exe starts.
                Err.Clear()
                My.Computer.FileSystem.WriteAllText("Text", Text, False)
                If Err.Number = 0 Then Process.Start("SpeechSynthesis.exe")
        End Select
    End Sub


    ''' <summary>
    ''' Returns {day, month, year}. Any part that is not found stays 0, so empty or unrecognised
    ''' input gives {0, 0, 0}.
    ''' </summary>
    Public Function formatDate(ByVal Text As String) As Integer()

        Dim d As Integer = 0
        Dim m As Integer = 0
        Dim y As Integer = 0
        ' Spaces, ordinal suffixes and "of" are removed, so "21st of March 2024" becomes
        ' "21march2024".
        Text = LCase(Text).Replace(" ", "").Replace("st", "").Replace("nd", "").Replace("rd", "").Replace("th", "").Replace("of", "")

        ' The first month that matches wins, so the order of these checks matters.
        If Text Like "*jan*" Then
            m = 1
        ElseIf Text Like "*feb*" Then
            m = 2
        ElseIf Text Like "*mar*" Then
            m = 3
        ElseIf Text Like "*apr*" Then
            m = 4
        ElseIf Text Like "*may*" Then
            m = 5
        ElseIf Text Like "*jun*" Then
            m = 6
        ElseIf Text Like "*jul*" Then
            m = 7
        ElseIf Text Like "*aug*" Then
            m = 8
        ElseIf Text Like "*sep*" Then
            m = 9
        ElseIf Text Like "*oct*" Then
            m = 10
        ElseIf Text Like "*nov*" Then
            m = 11
        ElseIf Text Like "*dec*" Then
            m = 12
        End If

        ' Day-first or month-first form. Only a year from 2000 to 2099 at the very end is
        ' recognised. For "21march2024" or "march212024" this gives day 21, month 3 and year 2024.
        If Text Like "*#*20##" Then
            y = Microsoft.VisualBasic.Right(Text, 4)
            ' A day with two leading digits is read in full. Otherwise only the single leading
            ' digit is used. With no leading digit, the day is the one or two digits before the year.
            If Text Like "##*" Then
                d = Microsoft.VisualBasic.Left(Text, 2)
            ElseIf Text Like "#*" Then
                d = Microsoft.VisualBasic.Left(Text, 1)
            ElseIf Text Like "*##20##" Then
                d = Mid(Text, Len(Text) - 5, 2)
            ElseIf Text Like "*#20##" Then
                d = Mid(Text, Len(Text) - 4, 1)
            End If

        ElseIf Text Like "20##*#*" Then
            ' Year-first form. For "2024march5" this gives year 2024, month 3 and day 5.
            y = Microsoft.VisualBasic.Left(Text, 4)
            If Text Like "*##" Then
                d = Microsoft.VisualBasic.Right(Text, 2)
            ElseIf Text Like "*#" Then
                d = Microsoft.VisualBasic.Right(Text, 1)
            End If
        End If

        Return New Integer() {d, m, y}
    End Function
End Module
