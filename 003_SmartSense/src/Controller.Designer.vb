<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Controller
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Actions = New System.Windows.Forms.ListBox
        Me.Words = New System.Windows.Forms.ListBox
        Me.g_Frame = New System.Windows.Forms.ListBox
        Me.g_Phone = New System.Windows.Forms.ListBox
        Me.g_RTRight = New System.Windows.Forms.ListBox
        Me.g_RTLeft = New System.Windows.Forms.ListBox
        Me.g_RTDown = New System.Windows.Forms.ListBox
        Me.g_RTUp = New System.Windows.Forms.ListBox
        Me.g_3Down = New System.Windows.Forms.ListBox
        Me.g_3Up = New System.Windows.Forms.ListBox
        Me.g_PinchOunt = New System.Windows.Forms.ListBox
        Me.g_PinchIn = New System.Windows.Forms.ListBox
        Me.g_SteerRight = New System.Windows.Forms.ListBox
        Me.g_SteerLeft = New System.Windows.Forms.ListBox
        Me.g_SteerStraight = New System.Windows.Forms.ListBox
        Me.g_Enter = New System.Windows.Forms.ListBox
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.g_Circle = New System.Windows.Forms.ListBox
        Me.g_Square = New System.Windows.Forms.ListBox
        Me.g_Triangle = New System.Windows.Forms.ListBox
        Me.g_DoubleCircle = New System.Windows.Forms.ListBox
        Me.g_DownRight = New System.Windows.Forms.ListBox
        Me.g_DownLeft = New System.Windows.Forms.ListBox
        Me.g_UpRight = New System.Windows.Forms.ListBox
        Me.g_UpLeft = New System.Windows.Forms.ListBox
        Me.g_Star = New System.Windows.Forms.ListBox
        Me.g_Check = New System.Windows.Forms.ListBox
        Me.g_LTDown = New System.Windows.Forms.ListBox
        Me.g_LTUp = New System.Windows.Forms.ListBox
        Me.g_LTRight = New System.Windows.Forms.ListBox
        Me.g_LTLeft = New System.Windows.Forms.ListBox
        Me.g_Kboard0 = New System.Windows.Forms.ListBox
        Me.g_Kboard1 = New System.Windows.Forms.ListBox
        Me.g_Kboard2 = New System.Windows.Forms.ListBox
        Me.g_Kboard3 = New System.Windows.Forms.ListBox
        Me.SuspendLayout()
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.Color.Black
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.DetectUrls = False
        Me.RichTextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox1.ForeColor = System.Drawing.Color.Lime
        Me.RichTextBox1.Location = New System.Drawing.Point(478, 34)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(290, 341)
        Me.RichTextBox1.TabIndex = 32
        Me.RichTextBox1.Text = ""
        '
        'Timer1
        '
        Me.Timer1.Interval = 10
        '
        'Actions
        '
        Me.Actions.FormattingEnabled = True
        Me.Actions.Location = New System.Drawing.Point(345, 61)
        Me.Actions.Name = "Actions"
        Me.Actions.Size = New System.Drawing.Size(103, 69)
        Me.Actions.TabIndex = 31
        '
        'Words
        '
        Me.Words.FormattingEnabled = True
        Me.Words.Location = New System.Drawing.Point(236, 61)
        Me.Words.Name = "Words"
        Me.Words.Size = New System.Drawing.Size(103, 69)
        Me.Words.TabIndex = 30
        '
        'g_Frame
        '
        Me.g_Frame.FormattingEnabled = True
        Me.g_Frame.Location = New System.Drawing.Point(12, 208)
        Me.g_Frame.Name = "g_Frame"
        Me.g_Frame.Size = New System.Drawing.Size(70, 43)
        Me.g_Frame.TabIndex = 29
        '
        'g_Phone
        '
        Me.g_Phone.FormattingEnabled = True
        Me.g_Phone.Location = New System.Drawing.Point(164, 159)
        Me.g_Phone.Name = "g_Phone"
        Me.g_Phone.Size = New System.Drawing.Size(70, 43)
        Me.g_Phone.TabIndex = 28
        '
        'g_RTRight
        '
        Me.g_RTRight.FormattingEnabled = True
        Me.g_RTRight.Location = New System.Drawing.Point(88, 159)
        Me.g_RTRight.Name = "g_RTRight"
        Me.g_RTRight.Size = New System.Drawing.Size(70, 43)
        Me.g_RTRight.TabIndex = 27
        '
        'g_RTLeft
        '
        Me.g_RTLeft.FormattingEnabled = True
        Me.g_RTLeft.Location = New System.Drawing.Point(12, 159)
        Me.g_RTLeft.Name = "g_RTLeft"
        Me.g_RTLeft.Size = New System.Drawing.Size(70, 43)
        Me.g_RTLeft.TabIndex = 26
        '
        'g_RTDown
        '
        Me.g_RTDown.FormattingEnabled = True
        Me.g_RTDown.Location = New System.Drawing.Point(164, 110)
        Me.g_RTDown.Name = "g_RTDown"
        Me.g_RTDown.Size = New System.Drawing.Size(70, 43)
        Me.g_RTDown.TabIndex = 25
        '
        'g_RTUp
        '
        Me.g_RTUp.FormattingEnabled = True
        Me.g_RTUp.Location = New System.Drawing.Point(88, 110)
        Me.g_RTUp.Name = "g_RTUp"
        Me.g_RTUp.Size = New System.Drawing.Size(70, 43)
        Me.g_RTUp.TabIndex = 24
        '
        'g_3Down
        '
        Me.g_3Down.FormattingEnabled = True
        Me.g_3Down.Location = New System.Drawing.Point(12, 110)
        Me.g_3Down.Name = "g_3Down"
        Me.g_3Down.Size = New System.Drawing.Size(70, 43)
        Me.g_3Down.TabIndex = 23
        '
        'g_3Up
        '
        Me.g_3Up.FormattingEnabled = True
        Me.g_3Up.Location = New System.Drawing.Point(164, 61)
        Me.g_3Up.Name = "g_3Up"
        Me.g_3Up.Size = New System.Drawing.Size(70, 43)
        Me.g_3Up.TabIndex = 22
        '
        'g_PinchOunt
        '
        Me.g_PinchOunt.FormattingEnabled = True
        Me.g_PinchOunt.Location = New System.Drawing.Point(88, 61)
        Me.g_PinchOunt.Name = "g_PinchOunt"
        Me.g_PinchOunt.Size = New System.Drawing.Size(70, 43)
        Me.g_PinchOunt.TabIndex = 21
        '
        'g_PinchIn
        '
        Me.g_PinchIn.FormattingEnabled = True
        Me.g_PinchIn.Location = New System.Drawing.Point(12, 61)
        Me.g_PinchIn.Name = "g_PinchIn"
        Me.g_PinchIn.Size = New System.Drawing.Size(70, 43)
        Me.g_PinchIn.TabIndex = 20
        '
        'g_SteerRight
        '
        Me.g_SteerRight.FormattingEnabled = True
        Me.g_SteerRight.Location = New System.Drawing.Point(88, 12)
        Me.g_SteerRight.Name = "g_SteerRight"
        Me.g_SteerRight.Size = New System.Drawing.Size(70, 43)
        Me.g_SteerRight.TabIndex = 19
        '
        'g_SteerLeft
        '
        Me.g_SteerLeft.FormattingEnabled = True
        Me.g_SteerLeft.Location = New System.Drawing.Point(12, 12)
        Me.g_SteerLeft.Name = "g_SteerLeft"
        Me.g_SteerLeft.Size = New System.Drawing.Size(70, 43)
        Me.g_SteerLeft.TabIndex = 18
        '
        'g_SteerStraight
        '
        Me.g_SteerStraight.FormattingEnabled = True
        Me.g_SteerStraight.Location = New System.Drawing.Point(164, 12)
        Me.g_SteerStraight.Name = "g_SteerStraight"
        Me.g_SteerStraight.Size = New System.Drawing.Size(70, 43)
        Me.g_SteerStraight.TabIndex = 35
        '
        'g_Enter
        '
        Me.g_Enter.FormattingEnabled = True
        Me.g_Enter.Location = New System.Drawing.Point(88, 208)
        Me.g_Enter.Name = "g_Enter"
        Me.g_Enter.Size = New System.Drawing.Size(70, 43)
        Me.g_Enter.TabIndex = 34
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(240, 12)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(162, 43)
        Me.ListBox1.TabIndex = 33
        '
        'g_Circle
        '
        Me.g_Circle.FormattingEnabled = True
        Me.g_Circle.Location = New System.Drawing.Point(164, 208)
        Me.g_Circle.Name = "g_Circle"
        Me.g_Circle.Size = New System.Drawing.Size(70, 43)
        Me.g_Circle.TabIndex = 36
        '
        'g_Square
        '
        Me.g_Square.FormattingEnabled = True
        Me.g_Square.Location = New System.Drawing.Point(12, 257)
        Me.g_Square.Name = "g_Square"
        Me.g_Square.Size = New System.Drawing.Size(70, 43)
        Me.g_Square.TabIndex = 37
        '
        'g_Triangle
        '
        Me.g_Triangle.FormattingEnabled = True
        Me.g_Triangle.Location = New System.Drawing.Point(88, 257)
        Me.g_Triangle.Name = "g_Triangle"
        Me.g_Triangle.Size = New System.Drawing.Size(70, 43)
        Me.g_Triangle.TabIndex = 38
        '
        'g_DoubleCircle
        '
        Me.g_DoubleCircle.FormattingEnabled = True
        Me.g_DoubleCircle.Location = New System.Drawing.Point(164, 257)
        Me.g_DoubleCircle.Name = "g_DoubleCircle"
        Me.g_DoubleCircle.Size = New System.Drawing.Size(70, 43)
        Me.g_DoubleCircle.TabIndex = 39
        '
        'g_DownRight
        '
        Me.g_DownRight.FormattingEnabled = True
        Me.g_DownRight.Location = New System.Drawing.Point(240, 136)
        Me.g_DownRight.Name = "g_DownRight"
        Me.g_DownRight.Size = New System.Drawing.Size(70, 43)
        Me.g_DownRight.TabIndex = 40
        '
        'g_DownLeft
        '
        Me.g_DownLeft.FormattingEnabled = True
        Me.g_DownLeft.Location = New System.Drawing.Point(240, 185)
        Me.g_DownLeft.Name = "g_DownLeft"
        Me.g_DownLeft.Size = New System.Drawing.Size(70, 43)
        Me.g_DownLeft.TabIndex = 41
        '
        'g_UpRight
        '
        Me.g_UpRight.FormattingEnabled = True
        Me.g_UpRight.Location = New System.Drawing.Point(240, 234)
        Me.g_UpRight.Name = "g_UpRight"
        Me.g_UpRight.Size = New System.Drawing.Size(70, 43)
        Me.g_UpRight.TabIndex = 42
        '
        'g_UpLeft
        '
        Me.g_UpLeft.FormattingEnabled = True
        Me.g_UpLeft.Location = New System.Drawing.Point(316, 136)
        Me.g_UpLeft.Name = "g_UpLeft"
        Me.g_UpLeft.Size = New System.Drawing.Size(70, 43)
        Me.g_UpLeft.TabIndex = 43
        '
        'g_Star
        '
        Me.g_Star.FormattingEnabled = True
        Me.g_Star.Location = New System.Drawing.Point(316, 185)
        Me.g_Star.Name = "g_Star"
        Me.g_Star.Size = New System.Drawing.Size(70, 43)
        Me.g_Star.TabIndex = 44
        '
        'g_Check
        '
        Me.g_Check.FormattingEnabled = True
        Me.g_Check.Location = New System.Drawing.Point(316, 234)
        Me.g_Check.Name = "g_Check"
        Me.g_Check.Size = New System.Drawing.Size(70, 43)
        Me.g_Check.TabIndex = 45
        '
        'g_LTDown
        '
        Me.g_LTDown.FormattingEnabled = True
        Me.g_LTDown.Location = New System.Drawing.Point(391, 136)
        Me.g_LTDown.Name = "g_LTDown"
        Me.g_LTDown.Size = New System.Drawing.Size(70, 43)
        Me.g_LTDown.TabIndex = 46
        '
        'g_LTUp
        '
        Me.g_LTUp.FormattingEnabled = True
        Me.g_LTUp.Location = New System.Drawing.Point(392, 185)
        Me.g_LTUp.Name = "g_LTUp"
        Me.g_LTUp.Size = New System.Drawing.Size(70, 43)
        Me.g_LTUp.TabIndex = 47
        '
        'g_LTRight
        '
        Me.g_LTRight.FormattingEnabled = True
        Me.g_LTRight.Location = New System.Drawing.Point(392, 234)
        Me.g_LTRight.Name = "g_LTRight"
        Me.g_LTRight.Size = New System.Drawing.Size(70, 43)
        Me.g_LTRight.TabIndex = 48
        '
        'g_LTLeft
        '
        Me.g_LTLeft.FormattingEnabled = True
        Me.g_LTLeft.Location = New System.Drawing.Point(240, 283)
        Me.g_LTLeft.Name = "g_LTLeft"
        Me.g_LTLeft.Size = New System.Drawing.Size(70, 43)
        Me.g_LTLeft.TabIndex = 49
        '
        'g_Kboard0
        '
        Me.g_Kboard0.FormattingEnabled = True
        Me.g_Kboard0.Location = New System.Drawing.Point(316, 283)
        Me.g_Kboard0.Name = "g_Kboard0"
        Me.g_Kboard0.Size = New System.Drawing.Size(70, 43)
        Me.g_Kboard0.TabIndex = 50
        '
        'g_Kboard1
        '
        Me.g_Kboard1.FormattingEnabled = True
        Me.g_Kboard1.Location = New System.Drawing.Point(392, 283)
        Me.g_Kboard1.Name = "g_Kboard1"
        Me.g_Kboard1.Size = New System.Drawing.Size(70, 43)
        Me.g_Kboard1.TabIndex = 51
        '
        'g_Kboard2
        '
        Me.g_Kboard2.FormattingEnabled = True
        Me.g_Kboard2.Location = New System.Drawing.Point(316, 332)
        Me.g_Kboard2.Name = "g_Kboard2"
        Me.g_Kboard2.Size = New System.Drawing.Size(70, 43)
        Me.g_Kboard2.TabIndex = 52
        '
        'g_Kboard3
        '
        Me.g_Kboard3.FormattingEnabled = True
        Me.g_Kboard3.Location = New System.Drawing.Point(392, 332)
        Me.g_Kboard3.Name = "g_Kboard3"
        Me.g_Kboard3.Size = New System.Drawing.Size(70, 43)
        Me.g_Kboard3.TabIndex = 53
        '
        'Controller
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(780, 453)
        Me.Controls.Add(Me.g_Kboard3)
        Me.Controls.Add(Me.g_Kboard2)
        Me.Controls.Add(Me.g_Kboard1)
        Me.Controls.Add(Me.g_Kboard0)
        Me.Controls.Add(Me.g_LTLeft)
        Me.Controls.Add(Me.g_LTRight)
        Me.Controls.Add(Me.g_LTUp)
        Me.Controls.Add(Me.g_LTDown)
        Me.Controls.Add(Me.g_Check)
        Me.Controls.Add(Me.g_Star)
        Me.Controls.Add(Me.g_UpLeft)
        Me.Controls.Add(Me.g_UpRight)
        Me.Controls.Add(Me.g_DownLeft)
        Me.Controls.Add(Me.g_DownRight)
        Me.Controls.Add(Me.g_DoubleCircle)
        Me.Controls.Add(Me.g_Triangle)
        Me.Controls.Add(Me.g_Square)
        Me.Controls.Add(Me.g_Circle)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.Actions)
        Me.Controls.Add(Me.Words)
        Me.Controls.Add(Me.g_Frame)
        Me.Controls.Add(Me.g_Phone)
        Me.Controls.Add(Me.g_RTRight)
        Me.Controls.Add(Me.g_RTLeft)
        Me.Controls.Add(Me.g_RTDown)
        Me.Controls.Add(Me.g_RTUp)
        Me.Controls.Add(Me.g_3Down)
        Me.Controls.Add(Me.g_3Up)
        Me.Controls.Add(Me.g_PinchOunt)
        Me.Controls.Add(Me.g_PinchIn)
        Me.Controls.Add(Me.g_SteerRight)
        Me.Controls.Add(Me.g_SteerLeft)
        Me.Controls.Add(Me.g_SteerStraight)
        Me.Controls.Add(Me.g_Enter)
        Me.Controls.Add(Me.ListBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Controller"
        Me.Text = "Controller"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Actions As System.Windows.Forms.ListBox
    Friend WithEvents Words As System.Windows.Forms.ListBox
    Friend WithEvents g_Frame As System.Windows.Forms.ListBox
    Friend WithEvents g_Phone As System.Windows.Forms.ListBox
    Friend WithEvents g_RTRight As System.Windows.Forms.ListBox
    Friend WithEvents g_RTLeft As System.Windows.Forms.ListBox
    Friend WithEvents g_RTDown As System.Windows.Forms.ListBox
    Friend WithEvents g_RTUp As System.Windows.Forms.ListBox
    Friend WithEvents g_3Down As System.Windows.Forms.ListBox
    Friend WithEvents g_3Up As System.Windows.Forms.ListBox
    Friend WithEvents g_PinchOunt As System.Windows.Forms.ListBox
    Friend WithEvents g_PinchIn As System.Windows.Forms.ListBox
    Friend WithEvents g_SteerRight As System.Windows.Forms.ListBox
    Friend WithEvents g_SteerLeft As System.Windows.Forms.ListBox
    Friend WithEvents g_SteerStraight As System.Windows.Forms.ListBox
    Friend WithEvents g_Enter As System.Windows.Forms.ListBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents g_Circle As System.Windows.Forms.ListBox
    Friend WithEvents g_Square As System.Windows.Forms.ListBox
    Friend WithEvents g_Triangle As System.Windows.Forms.ListBox
    Friend WithEvents g_DoubleCircle As System.Windows.Forms.ListBox
    Friend WithEvents g_DownRight As System.Windows.Forms.ListBox
    Friend WithEvents g_DownLeft As System.Windows.Forms.ListBox
    Friend WithEvents g_UpRight As System.Windows.Forms.ListBox
    Friend WithEvents g_UpLeft As System.Windows.Forms.ListBox
    Friend WithEvents g_Star As System.Windows.Forms.ListBox
    Friend WithEvents g_Check As System.Windows.Forms.ListBox
    Friend WithEvents g_LTDown As System.Windows.Forms.ListBox
    Friend WithEvents g_LTUp As System.Windows.Forms.ListBox
    Friend WithEvents g_LTRight As System.Windows.Forms.ListBox
    Friend WithEvents g_LTLeft As System.Windows.Forms.ListBox
    Friend WithEvents g_Kboard0 As System.Windows.Forms.ListBox
    Friend WithEvents g_Kboard1 As System.Windows.Forms.ListBox
    Friend WithEvents g_Kboard2 As System.Windows.Forms.ListBox
    Friend WithEvents g_Kboard3 As System.Windows.Forms.ListBox
End Class
