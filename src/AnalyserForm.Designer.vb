<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AnalyserForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AnalyserForm))
        Me.btnSpecifySource = New System.Windows.Forms.Button()
        Me.tbLogFilePath = New System.Windows.Forms.TextBox()
        Me.lblLogFilePromt = New System.Windows.Forms.Label()
        Me.btnAnalyze = New System.Windows.Forms.Button()
        Me.lbltzIANAPromt = New System.Windows.Forms.Label()
        Me.cbPOSIXTimezone = New System.Windows.Forms.ComboBox()
        Me.tbxIANA = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'btnSpecifySource
        '
        Me.btnSpecifySource.Location = New System.Drawing.Point(724, 5)
        Me.btnSpecifySource.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSpecifySource.Name = "btnSpecifySource"
        Me.btnSpecifySource.Size = New System.Drawing.Size(50, 18)
        Me.btnSpecifySource.TabIndex = 2
        Me.btnSpecifySource.Text = "..."
        Me.btnSpecifySource.UseVisualStyleBackColor = True
        '
        'tbLogFilePath
        '
        Me.tbLogFilePath.Location = New System.Drawing.Point(106, 3)
        Me.tbLogFilePath.Margin = New System.Windows.Forms.Padding(2)
        Me.tbLogFilePath.Name = "tbLogFilePath"
        Me.tbLogFilePath.Size = New System.Drawing.Size(616, 20)
        Me.tbLogFilePath.TabIndex = 1
        '
        'lblLogFilePromt
        '
        Me.lblLogFilePromt.AutoSize = True
        Me.lblLogFilePromt.Location = New System.Drawing.Point(22, 7)
        Me.lblLogFilePromt.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblLogFilePromt.Name = "lblLogFilePromt"
        Me.lblLogFilePromt.Size = New System.Drawing.Size(58, 13)
        Me.lblLogFilePromt.TabIndex = 4
        Me.lblLogFilePromt.Text = "Source file"
        '
        'btnAnalyze
        '
        Me.btnAnalyze.Location = New System.Drawing.Point(106, 29)
        Me.btnAnalyze.Margin = New System.Windows.Forms.Padding(2)
        Me.btnAnalyze.Name = "btnAnalyze"
        Me.btnAnalyze.Size = New System.Drawing.Size(76, 35)
        Me.btnAnalyze.TabIndex = 5
        Me.btnAnalyze.Text = "Analyze Log file"
        Me.btnAnalyze.UseVisualStyleBackColor = True
        '
        'lbltzIANAPromt
        '
        Me.lbltzIANAPromt.AutoSize = True
        Me.lbltzIANAPromt.Location = New System.Drawing.Point(541, 69)
        Me.lbltzIANAPromt.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbltzIANAPromt.Name = "lbltzIANAPromt"
        Me.lbltzIANAPromt.Size = New System.Drawing.Size(77, 13)
        Me.lbltzIANAPromt.TabIndex = 7
        Me.lbltzIANAPromt.Text = "IANA timezone"
        '
        'cbPOSIXTimezone
        '
        Me.cbPOSIXTimezone.DropDownHeight = 200
        Me.cbPOSIXTimezone.FormattingEnabled = True
        Me.cbPOSIXTimezone.IntegralHeight = False
        Me.cbPOSIXTimezone.Location = New System.Drawing.Point(200, 66)
        Me.cbPOSIXTimezone.Margin = New System.Windows.Forms.Padding(2)
        Me.cbPOSIXTimezone.Name = "cbPOSIXTimezone"
        Me.cbPOSIXTimezone.Size = New System.Drawing.Size(291, 21)
        Me.cbPOSIXTimezone.TabIndex = 8
        '
        'tbxIANA
        '
        Me.tbxIANA.Location = New System.Drawing.Point(631, 66)
        Me.tbxIANA.Margin = New System.Windows.Forms.Padding(2)
        Me.tbxIANA.Name = "tbxIANA"
        Me.tbxIANA.Size = New System.Drawing.Size(143, 20)
        Me.tbxIANA.TabIndex = 9
        '
        'AnalyserForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(814, 119)
        Me.Controls.Add(Me.tbxIANA)
        Me.Controls.Add(Me.cbPOSIXTimezone)
        Me.Controls.Add(Me.lbltzIANAPromt)
        Me.Controls.Add(Me.btnAnalyze)
        Me.Controls.Add(Me.lblLogFilePromt)
        Me.Controls.Add(Me.btnSpecifySource)
        Me.Controls.Add(Me.tbLogFilePath)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "AnalyserForm"
        Me.Text = "Synchronization Log Analyser"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents btnSpecifySource As System.Windows.Forms.Button
    Private WithEvents tbLogFilePath As System.Windows.Forms.TextBox
    Private WithEvents lblLogFilePromt As System.Windows.Forms.Label
    Private WithEvents btnAnalyze As System.Windows.Forms.Button
    Private WithEvents lbltzIANAPromt As System.Windows.Forms.Label
    Private WithEvents cbPOSIXTimezone As System.Windows.Forms.ComboBox
    Private WithEvents tbxIANA As System.Windows.Forms.TextBox

End Class
