''' <summary>
''' The main window: the launcher (Panel24), the page area (Panel21) and the speech label. The
''' fields below are the shell's state, set and read by the commands.
''' </summary>
Public Class Form1
    Public mute As Boolean = False
    Public GameMode As Boolean = False
    Public dragMode As Boolean = False
    Public KeepPresing As Boolean = False
    Public TempKey As String = ""
    Public programfolder As String = ""
    Public Apps As New List(Of App)
    Public Camera As New TouchlessLib.Camera

    ''' <summary>
    ''' The phone window. A phone closed with its fade is disposed, and My.Forms then hands a new
    ''' one.
    ''' </summary>
    Public ReadOnly Property Panel7() As PhoneUI
        Get
            Return My.Forms.PhoneUI
        End Get
    End Property

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        programfolder = Application.StartupPath
        ' Apps.csv holds one app a line: Name,File,Image,StartupTime,ButtonName.
        For Each line As String In IO.File.ReadAllLines(Application.StartupPath & "\Apps.csv")
            Dim f As String() = CommandRunner.CSV(line)
            Dim app As New App(f(0), f(1), My.Resources.ResourceManager.GetObject(f(2)), f(3), f(4))
            Apps.Add(app)
            Dim b As New iButton
            b.Name = app.ButtonName
            b.BackgroundImage = app.Image
            b.BackgroundImageLayout = ImageLayout.Stretch
            AddHandler b.Click, AddressOf app.Start
            Panel24.Controls.Add(b)
        Next
        Controller.LoadFromFile(Application.StartupPath + "\Controller.ctl")
        KBOARD.Show()
        CommandRunner.Execute("kboardpopdown", "")
    End Sub

    Private Sub IButtonFacebook_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IButtonFacebook.Click
        Panel21.Dock = DockStyle.Fill
        PageCollection1.Add(New TabPage("facebook", New FacebookPanel, "facebook"))
    End Sub

    ''' <summary>
    ''' Saves the camera's current frame as a JPEG in programfolder.
    ''' </summary>
    Public Sub CamCapture()
        Camera.GetCurrentImage().Save(IO.Path.Combine(programfolder, "Capture" & Format(Now, "yyyyMMddHHmmss") & ".jpg"), Imaging.ImageFormat.Jpeg)
    End Sub
End Class
