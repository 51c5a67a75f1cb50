<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Browser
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
        Me.MyBrowser = New System.Windows.Forms.WebBrowser
        Me.sscBrowser = New System.Windows.Forms.StatusStrip
        Me.pbStatus = New System.Windows.Forms.ToolStripProgressBar
        Me.lblApplicationStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.Button01 = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button07 = New System.Windows.Forms.Button
        Me.Button06 = New System.Windows.Forms.Button
        Me.Button02 = New System.Windows.Forms.Button
        Me.Button05 = New System.Windows.Forms.Button
        Me.Button04 = New System.Windows.Forms.Button
        Me.Button03 = New System.Windows.Forms.Button
        Me.sscBrowser.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MyBrowser
        '
        Me.MyBrowser.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MyBrowser.Location = New System.Drawing.Point(4, 54)
        Me.MyBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.MyBrowser.Name = "MyBrowser"
        Me.MyBrowser.Size = New System.Drawing.Size(987, 474)
        Me.MyBrowser.TabIndex = 0
        Me.MyBrowser.Url = New System.Uri("http://www.dorririo.example", System.UriKind.Absolute)
        '
        'sscBrowser
        '
        Me.sscBrowser.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sscBrowser.BackColor = System.Drawing.Color.LightGray
        Me.sscBrowser.Dock = System.Windows.Forms.DockStyle.None
        Me.sscBrowser.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.sscBrowser.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.pbStatus, Me.lblApplicationStatus})
        Me.sscBrowser.Location = New System.Drawing.Point(9, 531)
        Me.sscBrowser.Name = "sscBrowser"
        Me.sscBrowser.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.sscBrowser.Size = New System.Drawing.Size(198, 22)
        Me.sscBrowser.TabIndex = 5
        Me.sscBrowser.Text = "StatusStrip1"
        '
        'pbStatus
        '
        Me.pbStatus.Name = "pbStatus"
        Me.pbStatus.Size = New System.Drawing.Size(100, 16)
        '
        'lblApplicationStatus
        '
        Me.lblApplicationStatus.BackColor = System.Drawing.Color.LightGray
        Me.lblApplicationStatus.Name = "lblApplicationStatus"
        Me.lblApplicationStatus.Size = New System.Drawing.Size(39, 17)
        Me.lblApplicationStatus.Text = "Ready"
        '
        'Button01
        '
        Me.Button01.BackColor = System.Drawing.Color.Red
        Me.Button01.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button01.Location = New System.Drawing.Point(419, 14)
        Me.Button01.Name = "Button01"
        Me.Button01.Size = New System.Drawing.Size(92, 22)
        Me.Button01.TabIndex = 10
        Me.Button01.Text = "Go!"
        Me.Button01.UseVisualStyleBackColor = False
        '
        'TextBox1
        '
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.TextBox1.Location = New System.Drawing.Point(3, 16)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(410, 20)
        Me.TextBox1.TabIndex = 13
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Button07)
        Me.GroupBox1.Controls.Add(Me.Button06)
        Me.GroupBox1.Controls.Add(Me.Button02)
        Me.GroupBox1.Controls.Add(Me.Button05)
        Me.GroupBox1.Controls.Add(Me.Button04)
        Me.GroupBox1.Controls.Add(Me.Button03)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Button01)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(986, 48)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Address"
        '
        'Button07
        '
        Me.Button07.BackColor = System.Drawing.Color.Magenta
        Me.Button07.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button07.Location = New System.Drawing.Point(840, 14)
        Me.Button07.Name = "Button07"
        Me.Button07.Size = New System.Drawing.Size(53, 23)
        Me.Button07.TabIndex = 19
        Me.Button07.Text = "Settings"
        Me.Button07.UseVisualStyleBackColor = False
        '
        'Button06
        '
        Me.Button06.BackColor = System.Drawing.Color.Blue
        Me.Button06.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button06.Location = New System.Drawing.Point(778, 14)
        Me.Button06.Name = "Button06"
        Me.Button06.Size = New System.Drawing.Size(56, 23)
        Me.Button06.TabIndex = 18
        Me.Button06.Text = "Print"
        Me.Button06.UseVisualStyleBackColor = False
        '
        'Button02
        '
        Me.Button02.BackColor = System.Drawing.Color.Aqua
        Me.Button02.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button02.Location = New System.Drawing.Point(517, 14)
        Me.Button02.Name = "Button02"
        Me.Button02.Size = New System.Drawing.Size(72, 22)
        Me.Button02.TabIndex = 17
        Me.Button02.Text = "Google it!"
        Me.Button02.UseVisualStyleBackColor = False
        '
        'Button05
        '
        Me.Button05.BackColor = System.Drawing.Color.Yellow
        Me.Button05.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button05.Location = New System.Drawing.Point(717, 14)
        Me.Button05.Name = "Button05"
        Me.Button05.Size = New System.Drawing.Size(55, 23)
        Me.Button05.TabIndex = 16
        Me.Button05.Text = ">>"
        Me.Button05.UseVisualStyleBackColor = False
        '
        'Button04
        '
        Me.Button04.BackColor = System.Drawing.Color.DarkOrange
        Me.Button04.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button04.Location = New System.Drawing.Point(656, 14)
        Me.Button04.Name = "Button04"
        Me.Button04.Size = New System.Drawing.Size(55, 23)
        Me.Button04.TabIndex = 15
        Me.Button04.Text = "<<"
        Me.Button04.UseVisualStyleBackColor = False
        '
        'Button03
        '
        Me.Button03.BackColor = System.Drawing.Color.Lime
        Me.Button03.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button03.Location = New System.Drawing.Point(595, 14)
        Me.Button03.Name = "Button03"
        Me.Button03.Size = New System.Drawing.Size(55, 23)
        Me.Button03.TabIndex = 14
        Me.Button03.Text = "Refresh"
        Me.Button03.UseVisualStyleBackColor = False
        '
        'Browser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(994, 562)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MyBrowser)
        Me.Controls.Add(Me.sscBrowser)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.KeyPreview = True
        Me.Name = "Browser"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dorririo's Web Browser --> Powered by Internet Explorer"
        Me.sscBrowser.ResumeLayout(False)
        Me.sscBrowser.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MyBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents sscBrowser As System.Windows.Forms.StatusStrip
    Friend WithEvents pbStatus As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents lblApplicationStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Button01 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button07 As System.Windows.Forms.Button
    Friend WithEvents Button06 As System.Windows.Forms.Button
    Friend WithEvents Button02 As System.Windows.Forms.Button
    Friend WithEvents Button05 As System.Windows.Forms.Button
    Friend WithEvents Button04 As System.Windows.Forms.Button
    Friend WithEvents Button03 As System.Windows.Forms.Button

End Class
