<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtPasswd = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtUserID = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtIP = New System.Windows.Forms.TextBox
        Me.btnUsersDown = New System.Windows.Forms.Button
        Me.btnUsersUp = New System.Windows.Forms.Button
        Me.txtLog = New System.Windows.Forms.TextBox
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.StatusBar = New System.Windows.Forms.ToolStripStatusLabel
        Me.ProgressBar = New System.Windows.Forms.ToolStripProgressBar
        Me.chkHeader = New System.Windows.Forms.CheckBox
        Me.btnCancelUp = New System.Windows.Forms.Button
        Me.btnCancelDown = New System.Windows.Forms.Button
        Me.BackgroundWorkerUp = New System.ComponentModel.BackgroundWorker
        Me.GroupBox1.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtPasswd)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtUserID)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtIP)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(258, 72)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Login Information"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(155, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Password:"
        '
        'txtPasswd
        '
        Me.txtPasswd.Location = New System.Drawing.Point(213, 42)
        Me.txtPasswd.Name = "txtPasswd"
        Me.txtPasswd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPasswd.Size = New System.Drawing.Size(39, 20)
        Me.txtPasswd.TabIndex = 10
        Me.txtPasswd.Text = "1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(158, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Admin ID:"
        '
        'txtUserID
        '
        Me.txtUserID.Location = New System.Drawing.Point(213, 16)
        Me.txtUserID.Name = "txtUserID"
        Me.txtUserID.Size = New System.Drawing.Size(39, 20)
        Me.txtUserID.TabIndex = 8
        Me.txtUserID.Text = "A999"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Host IP:"
        '
        'txtIP
        '
        Me.txtIP.Location = New System.Drawing.Point(49, 16)
        Me.txtIP.Name = "txtIP"
        Me.txtIP.Size = New System.Drawing.Size(96, 20)
        Me.txtIP.TabIndex = 6
        Me.txtIP.Text = "192.168.1.70"
        '
        'btnUsersDown
        '
        Me.btnUsersDown.Location = New System.Drawing.Point(15, 86)
        Me.btnUsersDown.Name = "btnUsersDown"
        Me.btnUsersDown.Size = New System.Drawing.Size(110, 22)
        Me.btnUsersDown.TabIndex = 7
        Me.btnUsersDown.Text = "Download Users"
        Me.btnUsersDown.UseVisualStyleBackColor = True
        '
        'btnUsersUp
        '
        Me.btnUsersUp.Location = New System.Drawing.Point(155, 86)
        Me.btnUsersUp.Name = "btnUsersUp"
        Me.btnUsersUp.Size = New System.Drawing.Size(109, 22)
        Me.btnUsersUp.TabIndex = 8
        Me.btnUsersUp.Text = "Upload Users"
        Me.btnUsersUp.UseVisualStyleBackColor = True
        '
        'txtLog
        '
        Me.txtLog.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLog.Location = New System.Drawing.Point(0, 150)
        Me.txtLog.Multiline = True
        Me.txtLog.Name = "txtLog"
        Me.txtLog.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtLog.Size = New System.Drawing.Size(283, 77)
        Me.txtLog.TabIndex = 9
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusBar, Me.ProgressBar})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 230)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(283, 22)
        Me.StatusStrip.TabIndex = 10
        Me.StatusStrip.Text = "StatusStrip1"
        '
        'StatusBar
        '
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Size = New System.Drawing.Size(0, 17)
        '
        'ProgressBar
        '
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(100, 16)
        Me.ProgressBar.Visible = False
        '
        'chkHeader
        '
        Me.chkHeader.AutoSize = True
        Me.chkHeader.Checked = True
        Me.chkHeader.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHeader.Location = New System.Drawing.Point(15, 123)
        Me.chkHeader.Name = "chkHeader"
        Me.chkHeader.Size = New System.Drawing.Size(127, 17)
        Me.chkHeader.TabIndex = 11
        Me.chkHeader.Text = "Process Header Row"
        Me.chkHeader.UseVisualStyleBackColor = True
        '
        'btnCancelUp
        '
        Me.btnCancelUp.Location = New System.Drawing.Point(155, 119)
        Me.btnCancelUp.Name = "btnCancelUp"
        Me.btnCancelUp.Size = New System.Drawing.Size(109, 22)
        Me.btnCancelUp.TabIndex = 12
        Me.btnCancelUp.Text = "Cancel Upload"
        Me.btnCancelUp.UseVisualStyleBackColor = True
        Me.btnCancelUp.Visible = False
        '
        'btnCancelDown
        '
        Me.btnCancelDown.Location = New System.Drawing.Point(155, 119)
        Me.btnCancelDown.Name = "btnCancelDown"
        Me.btnCancelDown.Size = New System.Drawing.Size(109, 22)
        Me.btnCancelDown.TabIndex = 13
        Me.btnCancelDown.Text = "Cancel Download"
        Me.btnCancelDown.UseVisualStyleBackColor = True
        Me.btnCancelDown.Visible = False
        '
        'BackgroundWorkerUp
        '
        Me.BackgroundWorkerUp.WorkerReportsProgress = True
        Me.BackgroundWorkerUp.WorkerSupportsCancellation = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(283, 252)
        Me.Controls.Add(Me.btnCancelDown)
        Me.Controls.Add(Me.btnCancelUp)
        Me.Controls.Add(Me.chkHeader)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.txtLog)
        Me.Controls.Add(Me.btnUsersUp)
        Me.Controls.Add(Me.btnUsersDown)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.Text = "PelnoLia"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPasswd As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtUserID As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtIP As System.Windows.Forms.TextBox
    Friend WithEvents btnUsersDown As System.Windows.Forms.Button
    Friend WithEvents btnUsersUp As System.Windows.Forms.Button
    Friend WithEvents txtLog As System.Windows.Forms.TextBox
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusBar As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ProgressBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents chkHeader As System.Windows.Forms.CheckBox
    Friend WithEvents btnCancelUp As System.Windows.Forms.Button
    Friend WithEvents btnCancelDown As System.Windows.Forms.Button
    Friend WithEvents BackgroundWorkerUp As System.ComponentModel.BackgroundWorker

End Class
