<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.SpeechLBL = New System.Windows.Forms.Label
        Me.Panel24 = New System.Windows.Forms.FlowLayoutPanel
        Me.IButtonFacebook = New SmartSense.iButton
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.PageCollection1 = New SmartSense.PageCollection
        Me.Panel24.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.SuspendLayout()
        '
        'SpeechLBL
        '
        Me.SpeechLBL.Dock = System.Windows.Forms.DockStyle.Top
        Me.SpeechLBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpeechLBL.ForeColor = System.Drawing.Color.DodgerBlue
        Me.SpeechLBL.Location = New System.Drawing.Point(0, 0)
        Me.SpeechLBL.Name = "SpeechLBL"
        Me.SpeechLBL.Size = New System.Drawing.Size(800, 30)
        Me.SpeechLBL.TabIndex = 0
        Me.SpeechLBL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel24
        '
        Me.Panel24.Controls.Add(Me.IButtonFacebook)
        Me.Panel24.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel24.Location = New System.Drawing.Point(0, 30)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(800, 80)
        Me.Panel24.TabIndex = 1
        '
        'IButtonFacebook
        '
        Me.IButtonFacebook.BackColor = System.Drawing.Color.Transparent
        Me.IButtonFacebook.BackgroundImage = My.Resources.Resources.fbico
        Me.IButtonFacebook.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.IButtonFacebook.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IButtonFacebook.Name = "IButtonFacebook"
        Me.IButtonFacebook.Size = New System.Drawing.Size(65, 65)
        Me.IButtonFacebook.TabIndex = 0
        Me.IButtonFacebook.Tag = ""
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.PageCollection1)
        Me.Panel21.Location = New System.Drawing.Point(0, 110)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(400, 300)
        Me.Panel21.TabIndex = 2
        '
        'PageCollection1
        '
        Me.PageCollection1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PageCollection1.Name = "PageCollection1"
        Me.PageCollection1.TabIndex = 0
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.Panel21)
        Me.Controls.Add(Me.Panel24)
        Me.Controls.Add(Me.SpeechLBL)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Form1"
        Me.Text = "SmartSense"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel24.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SpeechLBL As System.Windows.Forms.Label
    Friend WithEvents Panel24 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents IButtonFacebook As SmartSense.iButton
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents PageCollection1 As SmartSense.PageCollection
End Class
