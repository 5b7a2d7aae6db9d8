<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PhoneUI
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.n1 = New System.Windows.Forms.PictureBox
        Me.n2 = New System.Windows.Forms.PictureBox
        Me.n3 = New System.Windows.Forms.PictureBox
        Me.n4 = New System.Windows.Forms.PictureBox
        Me.n5 = New System.Windows.Forms.PictureBox
        Me.n6 = New System.Windows.Forms.PictureBox
        Me.n7 = New System.Windows.Forms.PictureBox
        Me.n8 = New System.Windows.Forms.PictureBox
        Me.n9 = New System.Windows.Forms.PictureBox
        Me.nS = New System.Windows.Forms.PictureBox
        Me.n0 = New System.Windows.Forms.PictureBox
        Me.nH = New System.Windows.Forms.PictureBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.nCall = New System.Windows.Forms.PictureBox
        Me.nB = New System.Windows.Forms.PictureBox
        Me.nClear = New System.Windows.Forms.PictureBox
        Me.Panel1.SuspendLayout()
        CType(Me.n1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.n2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.n3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.n4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.n5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.n6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.n7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.n8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.n9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.n0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nCall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nClear, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(157, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label1.Size = New System.Drawing.Size(16, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "0"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(12, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(173, 17)
        Me.Panel1.TabIndex = 1
        '
        'n1
        '
        Me.n1.BackColor = System.Drawing.Color.Transparent
        Me.n1.Location = New System.Drawing.Point(7, 47)
        Me.n1.Name = "n1"
        Me.n1.Size = New System.Drawing.Size(60, 40)
        Me.n1.TabIndex = 2
        Me.n1.TabStop = False
        '
        'n2
        '
        Me.n2.BackColor = System.Drawing.Color.Transparent
        Me.n2.Location = New System.Drawing.Point(67, 47)
        Me.n2.Name = "n2"
        Me.n2.Size = New System.Drawing.Size(60, 40)
        Me.n2.TabIndex = 3
        Me.n2.TabStop = False
        '
        'n3
        '
        Me.n3.BackColor = System.Drawing.Color.Transparent
        Me.n3.Location = New System.Drawing.Point(127, 47)
        Me.n3.Name = "n3"
        Me.n3.Size = New System.Drawing.Size(60, 40)
        Me.n3.TabIndex = 4
        Me.n3.TabStop = False
        '
        'n4
        '
        Me.n4.BackColor = System.Drawing.Color.Transparent
        Me.n4.Location = New System.Drawing.Point(7, 87)
        Me.n4.Name = "n4"
        Me.n4.Size = New System.Drawing.Size(60, 40)
        Me.n4.TabIndex = 5
        Me.n4.TabStop = False
        '
        'n5
        '
        Me.n5.BackColor = System.Drawing.Color.Transparent
        Me.n5.Location = New System.Drawing.Point(67, 87)
        Me.n5.Name = "n5"
        Me.n5.Size = New System.Drawing.Size(60, 40)
        Me.n5.TabIndex = 6
        Me.n5.TabStop = False
        '
        'n6
        '
        Me.n6.BackColor = System.Drawing.Color.Transparent
        Me.n6.Location = New System.Drawing.Point(127, 87)
        Me.n6.Name = "n6"
        Me.n6.Size = New System.Drawing.Size(60, 40)
        Me.n6.TabIndex = 7
        Me.n6.TabStop = False
        '
        'n7
        '
        Me.n7.BackColor = System.Drawing.Color.Transparent
        Me.n7.Location = New System.Drawing.Point(7, 127)
        Me.n7.Name = "n7"
        Me.n7.Size = New System.Drawing.Size(60, 40)
        Me.n7.TabIndex = 8
        Me.n7.TabStop = False
        '
        'n8
        '
        Me.n8.BackColor = System.Drawing.Color.Transparent
        Me.n8.Location = New System.Drawing.Point(67, 127)
        Me.n8.Name = "n8"
        Me.n8.Size = New System.Drawing.Size(60, 40)
        Me.n8.TabIndex = 9
        Me.n8.TabStop = False
        '
        'n9
        '
        Me.n9.BackColor = System.Drawing.Color.Transparent
        Me.n9.Location = New System.Drawing.Point(127, 127)
        Me.n9.Name = "n9"
        Me.n9.Size = New System.Drawing.Size(60, 40)
        Me.n9.TabIndex = 10
        Me.n9.TabStop = False
        '
        'nS
        '
        Me.nS.BackColor = System.Drawing.Color.Transparent
        Me.nS.Location = New System.Drawing.Point(7, 167)
        Me.nS.Name = "nS"
        Me.nS.Size = New System.Drawing.Size(60, 40)
        Me.nS.TabIndex = 11
        Me.nS.TabStop = False
        '
        'n0
        '
        Me.n0.BackColor = System.Drawing.Color.Transparent
        Me.n0.Location = New System.Drawing.Point(67, 167)
        Me.n0.Name = "n0"
        Me.n0.Size = New System.Drawing.Size(60, 40)
        Me.n0.TabIndex = 12
        Me.n0.TabStop = False
        '
        'nH
        '
        Me.nH.BackColor = System.Drawing.Color.Transparent
        Me.nH.Location = New System.Drawing.Point(127, 167)
        Me.nH.Name = "nH"
        Me.nH.Size = New System.Drawing.Size(60, 40)
        Me.nH.TabIndex = 13
        Me.nH.TabStop = False
        '
        'Button1
        '
        Me.Button1.BackgroundImage = Global.SmartSense.My.Resources.Resources._8
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(67, 127)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(60, 40)
        Me.Button1.TabIndex = 14
        Me.Button1.UseVisualStyleBackColor = True
        '
        'nCall
        '
        Me.nCall.BackColor = System.Drawing.Color.Transparent
        Me.nCall.Location = New System.Drawing.Point(67, 204)
        Me.nCall.Name = "nCall"
        Me.nCall.Size = New System.Drawing.Size(62, 39)
        Me.nCall.TabIndex = 15
        Me.nCall.TabStop = False
        '
        'nB
        '
        Me.nB.BackColor = System.Drawing.Color.Transparent
        Me.nB.Location = New System.Drawing.Point(127, 204)
        Me.nB.Name = "nB"
        Me.nB.Size = New System.Drawing.Size(62, 39)
        Me.nB.TabIndex = 16
        Me.nB.TabStop = False
        '
        'nClear
        '
        Me.nClear.BackColor = System.Drawing.Color.Transparent
        Me.nClear.BackgroundImage = Global.SmartSense.My.Resources.Resources.Clear
        Me.nClear.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.nClear.Location = New System.Drawing.Point(5, 204)
        Me.nClear.Name = "nClear"
        Me.nClear.Size = New System.Drawing.Size(62, 39)
        Me.nClear.TabIndex = 17
        Me.nClear.TabStop = False
        '
        'PhoneUI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = Global.SmartSense.My.Resources.Resources.phoneui
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(193, 338)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.nClear)
        Me.Controls.Add(Me.nB)
        Me.Controls.Add(Me.nCall)
        Me.Controls.Add(Me.nH)
        Me.Controls.Add(Me.n0)
        Me.Controls.Add(Me.nS)
        Me.Controls.Add(Me.n9)
        Me.Controls.Add(Me.n8)
        Me.Controls.Add(Me.n7)
        Me.Controls.Add(Me.n6)
        Me.Controls.Add(Me.n5)
        Me.Controls.Add(Me.n4)
        Me.Controls.Add(Me.n3)
        Me.Controls.Add(Me.n2)
        Me.Controls.Add(Me.n1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "PhoneUI"
        Me.Text = "Phone Interface"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.n1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.n2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.n3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.n4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.n5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.n6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.n7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.n8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.n9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.n0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nCall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nClear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents n1 As System.Windows.Forms.PictureBox
    Friend WithEvents n2 As System.Windows.Forms.PictureBox
    Friend WithEvents n3 As System.Windows.Forms.PictureBox
    Friend WithEvents n4 As System.Windows.Forms.PictureBox
    Friend WithEvents n5 As System.Windows.Forms.PictureBox
    Friend WithEvents n6 As System.Windows.Forms.PictureBox
    Friend WithEvents n7 As System.Windows.Forms.PictureBox
    Friend WithEvents n8 As System.Windows.Forms.PictureBox
    Friend WithEvents n9 As System.Windows.Forms.PictureBox
    Friend WithEvents nS As System.Windows.Forms.PictureBox
    Friend WithEvents n0 As System.Windows.Forms.PictureBox
    Friend WithEvents nH As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents nCall As System.Windows.Forms.PictureBox
    Friend WithEvents nB As System.Windows.Forms.PictureBox
    Friend WithEvents nClear As System.Windows.Forms.PictureBox
End Class
