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
        Me.btnGo = New System.Windows.Forms.Button
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.grpAddress = New System.Windows.Forms.GroupBox
        Me.btnSettings = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnGoogle = New System.Windows.Forms.Button
        Me.btnForward = New System.Windows.Forms.Button
        Me.btnBack = New System.Windows.Forms.Button
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.sscBrowser.SuspendLayout()
        Me.grpAddress.SuspendLayout()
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
        'btnGo
        '
        Me.btnGo.BackColor = System.Drawing.Color.Red
        Me.btnGo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGo.Location = New System.Drawing.Point(419, 14)
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Size = New System.Drawing.Size(92, 22)
        Me.btnGo.TabIndex = 10
        Me.btnGo.Text = "Go!"
        Me.btnGo.UseVisualStyleBackColor = False
        '
        'txtAddress
        '
        Me.txtAddress.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtAddress.Location = New System.Drawing.Point(3, 16)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(410, 20)
        Me.txtAddress.TabIndex = 13
        '
        'grpAddress
        '
        Me.grpAddress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpAddress.Controls.Add(Me.btnSettings)
        Me.grpAddress.Controls.Add(Me.btnPrint)
        Me.grpAddress.Controls.Add(Me.btnGoogle)
        Me.grpAddress.Controls.Add(Me.btnForward)
        Me.grpAddress.Controls.Add(Me.btnBack)
        Me.grpAddress.Controls.Add(Me.btnRefresh)
        Me.grpAddress.Controls.Add(Me.txtAddress)
        Me.grpAddress.Controls.Add(Me.btnGo)
        Me.grpAddress.Location = New System.Drawing.Point(4, 0)
        Me.grpAddress.Name = "grpAddress"
        Me.grpAddress.Size = New System.Drawing.Size(986, 48)
        Me.grpAddress.TabIndex = 14
        Me.grpAddress.TabStop = False
        Me.grpAddress.Text = "Address"
        '
        'btnSettings
        '
        Me.btnSettings.BackColor = System.Drawing.Color.Magenta
        Me.btnSettings.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSettings.Location = New System.Drawing.Point(840, 14)
        Me.btnSettings.Name = "btnSettings"
        Me.btnSettings.Size = New System.Drawing.Size(53, 23)
        Me.btnSettings.TabIndex = 19
        Me.btnSettings.Text = "Settings"
        Me.btnSettings.UseVisualStyleBackColor = False
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.Color.Blue
        Me.btnPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrint.Location = New System.Drawing.Point(778, 14)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(56, 23)
        Me.btnPrint.TabIndex = 18
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'btnGoogle
        '
        Me.btnGoogle.BackColor = System.Drawing.Color.Aqua
        Me.btnGoogle.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGoogle.Location = New System.Drawing.Point(517, 14)
        Me.btnGoogle.Name = "btnGoogle"
        Me.btnGoogle.Size = New System.Drawing.Size(72, 22)
        Me.btnGoogle.TabIndex = 17
        Me.btnGoogle.Text = "Google it!"
        Me.btnGoogle.UseVisualStyleBackColor = False
        '
        'btnForward
        '
        Me.btnForward.BackColor = System.Drawing.Color.Yellow
        Me.btnForward.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnForward.Location = New System.Drawing.Point(717, 14)
        Me.btnForward.Name = "btnForward"
        Me.btnForward.Size = New System.Drawing.Size(55, 23)
        Me.btnForward.TabIndex = 16
        Me.btnForward.Text = ">>"
        Me.btnForward.UseVisualStyleBackColor = False
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.DarkOrange
        Me.btnBack.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBack.Location = New System.Drawing.Point(656, 14)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(55, 23)
        Me.btnBack.TabIndex = 15
        Me.btnBack.Text = "<<"
        Me.btnBack.UseVisualStyleBackColor = False
        '
        'btnRefresh
        '
        Me.btnRefresh.BackColor = System.Drawing.Color.Lime
        Me.btnRefresh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRefresh.Location = New System.Drawing.Point(595, 14)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(55, 23)
        Me.btnRefresh.TabIndex = 14
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = False
        '
        'Browser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(994, 562)
        Me.Controls.Add(Me.grpAddress)
        Me.Controls.Add(Me.MyBrowser)
        Me.Controls.Add(Me.sscBrowser)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.KeyPreview = True
        Me.Name = "Browser"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dorririo's Web Browser --> Powered by Internet Explorer"
        Me.sscBrowser.ResumeLayout(False)
        Me.sscBrowser.PerformLayout()
        Me.grpAddress.ResumeLayout(False)
        Me.grpAddress.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MyBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents sscBrowser As System.Windows.Forms.StatusStrip
    Friend WithEvents pbStatus As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents lblApplicationStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btnGo As System.Windows.Forms.Button
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents grpAddress As System.Windows.Forms.GroupBox
    Friend WithEvents btnSettings As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnGoogle As System.Windows.Forms.Button
    Friend WithEvents btnForward As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnRefresh As System.Windows.Forms.Button

End Class
