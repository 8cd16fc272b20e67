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
        Me.components = New System.ComponentModel.Container()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnBrowser = New System.Windows.Forms.Button()
        Me.txtLogPath = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtUser = New System.Windows.Forms.TextBox()
        Me.ckTextSearch = New System.Windows.Forms.CheckBox()
        Me.cbxNewUsers = New System.Windows.Forms.CheckBox()
        Me.cbxXtrn = New System.Windows.Forms.CheckBox()
        Me.cbxUploads = New System.Windows.Forms.CheckBox()
        Me.cbxDownloads = New System.Windows.Forms.CheckBox()
        Me.cbxLogons = New System.Windows.Forms.CheckBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.ListView1.Location = New System.Drawing.Point(6, 3)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(906, 376)
        Me.ListView1.TabIndex = 3
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Log Data"
        Me.ColumnHeader1.Width = 400
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Log File"
        Me.ColumnHeader2.Width = 136
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Date"
        Me.ColumnHeader3.Width = 125
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Location = New System.Drawing.Point(6, 382)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(906, 105)
        Me.Panel1.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(204, 90)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(555, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Designed 1/5/2016 by Jane Doe, Example BBS (telnet bbs.example, Web: home.example)"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnBrowser)
        Me.GroupBox2.Controls.Add(Me.txtLogPath)
        Me.GroupBox2.Location = New System.Drawing.Point(526, 42)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(263, 42)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Log Files Location"
        '
        'btnBrowser
        '
        Me.btnBrowser.Location = New System.Drawing.Point(203, 14)
        Me.btnBrowser.Name = "btnBrowser"
        Me.btnBrowser.Size = New System.Drawing.Size(55, 21)
        Me.btnBrowser.TabIndex = 5
        Me.btnBrowser.Text = "Browse"
        Me.btnBrowser.UseVisualStyleBackColor = True
        '
        'txtLogPath
        '
        Me.txtLogPath.Location = New System.Drawing.Point(6, 16)
        Me.txtLogPath.Name = "txtLogPath"
        Me.txtLogPath.Size = New System.Drawing.Size(186, 20)
        Me.txtLogPath.TabIndex = 4
        Me.txtLogPath.Text = "c:\sbbs\data\logs"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtUser)
        Me.GroupBox1.Controls.Add(Me.ckTextSearch)
        Me.GroupBox1.Controls.Add(Me.cbxNewUsers)
        Me.GroupBox1.Controls.Add(Me.cbxXtrn)
        Me.GroupBox1.Controls.Add(Me.cbxUploads)
        Me.GroupBox1.Controls.Add(Me.cbxDownloads)
        Me.GroupBox1.Controls.Add(Me.cbxLogons)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(305, 86)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filters"
        '
        'txtUser
        '
        Me.txtUser.Location = New System.Drawing.Point(175, 60)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Size = New System.Drawing.Size(100, 20)
        Me.txtUser.TabIndex = 6
        '
        'ckTextSearch
        '
        Me.ckTextSearch.AutoSize = True
        Me.ckTextSearch.Location = New System.Drawing.Point(91, 62)
        Me.ckTextSearch.Name = "ckTextSearch"
        Me.ckTextSearch.Size = New System.Drawing.Size(87, 17)
        Me.ckTextSearch.TabIndex = 5
        Me.ckTextSearch.Text = "Text Search:"
        Me.ckTextSearch.UseVisualStyleBackColor = True
        '
        'cbxNewUsers
        '
        Me.cbxNewUsers.AutoSize = True
        Me.cbxNewUsers.Location = New System.Drawing.Point(91, 41)
        Me.cbxNewUsers.Name = "cbxNewUsers"
        Me.cbxNewUsers.Size = New System.Drawing.Size(78, 17)
        Me.cbxNewUsers.TabIndex = 4
        Me.cbxNewUsers.Text = "New Users"
        Me.cbxNewUsers.UseVisualStyleBackColor = True
        '
        'cbxXtrn
        '
        Me.cbxXtrn.AutoSize = True
        Me.cbxXtrn.Location = New System.Drawing.Point(91, 19)
        Me.cbxXtrn.Name = "cbxXtrn"
        Me.cbxXtrn.Size = New System.Drawing.Size(119, 17)
        Me.cbxXtrn.TabIndex = 3
        Me.cbxXtrn.Text = "Xtrn Program (Door)"
        Me.cbxXtrn.UseVisualStyleBackColor = True
        '
        'cbxUploads
        '
        Me.cbxUploads.AutoSize = True
        Me.cbxUploads.Location = New System.Drawing.Point(7, 64)
        Me.cbxUploads.Name = "cbxUploads"
        Me.cbxUploads.Size = New System.Drawing.Size(65, 17)
        Me.cbxUploads.TabIndex = 2
        Me.cbxUploads.Text = "Uploads"
        Me.cbxUploads.UseVisualStyleBackColor = True
        '
        'cbxDownloads
        '
        Me.cbxDownloads.AutoSize = True
        Me.cbxDownloads.Location = New System.Drawing.Point(7, 42)
        Me.cbxDownloads.Name = "cbxDownloads"
        Me.cbxDownloads.Size = New System.Drawing.Size(79, 17)
        Me.cbxDownloads.TabIndex = 1
        Me.cbxDownloads.Text = "Downloads"
        Me.cbxDownloads.UseVisualStyleBackColor = True
        '
        'cbxLogons
        '
        Me.cbxLogons.AutoSize = True
        Me.cbxLogons.Location = New System.Drawing.Point(7, 20)
        Me.cbxLogons.Name = "cbxLogons"
        Me.cbxLogons.Size = New System.Drawing.Size(61, 17)
        Me.cbxLogons.TabIndex = 0
        Me.cbxLogons.Text = "Logons"
        Me.cbxLogons.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(607, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 33)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "Clear"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(526, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 33)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Analyze"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripProgressBar1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 490)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(924, 22)
        Me.StatusStrip1.TabIndex = 5
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(300, 16)
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.RootFolder = Environment.SpecialFolder.MyComputer
        Me.FolderBrowserDialog1.ShowNewFolderButton = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(924, 512)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ListView1)
        Me.Name = "Form1"
        Me.Text = "Synchronet v3.1x Log Analyzer v1.0"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cbxUploads As System.Windows.Forms.CheckBox
    Friend WithEvents cbxDownloads As System.Windows.Forms.CheckBox
    Friend WithEvents cbxLogons As System.Windows.Forms.CheckBox
    Friend WithEvents cbxXtrn As System.Windows.Forms.CheckBox
    Friend WithEvents txtLogPath As System.Windows.Forms.TextBox
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnBrowser As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents cbxNewUsers As System.Windows.Forms.CheckBox
    Friend WithEvents ckTextSearch As System.Windows.Forms.CheckBox
    Friend WithEvents txtUser As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
