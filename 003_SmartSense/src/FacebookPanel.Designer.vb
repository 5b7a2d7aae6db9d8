<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FacebookPanel
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.IButton5 = New iButton()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.IButton4 = New iButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.IButton7 = New iButton()
        Me.IButton6 = New iButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.IButton3 = New iButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'IButton5
        '
        Me.IButton5.BackColor = System.Drawing.Color.Transparent
        Me.IButton5.BackgroundImage = My.Resources.Resources.Back
        Me.IButton5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.IButton5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IButton5.Location = New System.Drawing.Point(79, 23)
        Me.IButton5.Name = "IButton5"
        Me.IButton5.Size = New System.Drawing.Size(50, 50)
        Me.IButton5.TabIndex = 6
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.IsWebBrowserContextMenuEnabled = False
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 162)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(740, 687)
        Me.WebBrowser1.TabIndex = 9
        Me.WebBrowser1.Url = New System.Uri("http://www.facebook.com", System.UriKind.Absolute)
        '
        'IButton4
        '
        Me.IButton4.BackColor = System.Drawing.Color.Transparent
        Me.IButton4.BackgroundImage = My.Resources.Resources._191865380
        Me.IButton4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.IButton4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IButton4.Location = New System.Drawing.Point(247, 23)
        Me.IButton4.Name = "IButton4"
        Me.IButton4.Size = New System.Drawing.Size(50, 50)
        Me.IButton4.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(132, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 18)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Home"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.fbico
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(12, 13)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'IButton7
        '
        Me.IButton7.BackColor = System.Drawing.Color.Transparent
        Me.IButton7.BackgroundImage = My.Resources.Resources.Forward
        Me.IButton7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.IButton7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IButton7.Location = New System.Drawing.Point(689, 26)
        Me.IButton7.Name = "IButton7"
        Me.IButton7.Size = New System.Drawing.Size(50, 50)
        Me.IButton7.TabIndex = 10
        '
        'IButton6
        '
        Me.IButton6.BackColor = System.Drawing.Color.Transparent
        Me.IButton6.BackgroundImage = My.Resources.Resources.Forward1
        Me.IButton6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.IButton6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IButton6.Location = New System.Drawing.Point(135, 23)
        Me.IButton6.Name = "IButton6"
        Me.IButton6.Size = New System.Drawing.Size(50, 50)
        Me.IButton6.TabIndex = 7
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = My.Resources.Resources.abstract_waves_on_a_blue_background
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel2.Controls.Add(Me.IButton7)
        Me.Panel2.Controls.Add(Me.RichTextBox1)
        Me.Panel2.Controls.Add(Me.IButton5)
        Me.Panel2.Controls.Add(Me.IButton4)
        Me.Panel2.Controls.Add(Me.IButton6)
        Me.Panel2.Controls.Add(Me.IButton3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 65)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(740, 97)
        Me.Panel2.TabIndex = 10
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.Color.DodgerBlue
        Me.RichTextBox1.Location = New System.Drawing.Point(303, 26)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(368, 46)
        Me.RichTextBox1.TabIndex = 9
        Me.RichTextBox1.Text = ""
        '
        'IButton3
        '
        Me.IButton3.BackColor = System.Drawing.Color.Transparent
        Me.IButton3.BackgroundImage = My.Resources.Resources.reload
        Me.IButton3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.IButton3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IButton3.Location = New System.Drawing.Point(191, 23)
        Me.IButton3.Name = "IButton3"
        Me.IButton3.Size = New System.Drawing.Size(50, 50)
        Me.IButton3.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(48, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 18)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "facebook"
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = My.Resources.Resources.Banner
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(740, 65)
        Me.Panel1.TabIndex = 8
        '
        'FacebookPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FacebookPanel"
        Me.Size = New System.Drawing.Size(740, 849)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents IButton5 As iButton
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents IButton4 As iButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents IButton7 As iButton
    Friend WithEvents IButton6 As iButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents IButton3 As iButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
