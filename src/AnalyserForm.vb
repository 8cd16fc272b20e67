Public Class AnalyserForm

    Dim dictMasterTimezoneDetails As Dictionary(Of String, oTimeZoneCalc)
    Dim dictReverseIANA As Dictionary(Of String, String)

    Private Sub AnalyserForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub setHeader(ByVal dtg As DataGridView)
        With dtg
            .Top = 5
            .Left = 5
            ' Width is taken from the form at call time; the right anchor then stretches the grid
            ' with the form, keeping this 50-pixel gap.
            .Width = Me.Width - 50
            .Height = 260
            .Anchor = (AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right)

        End With

    End Sub

    Private Sub Form1_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize

    End Sub

    Private Sub btnSpecifySource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpecifySource.Click
        Dim dlg As OpenFileDialog = New OpenFileDialog
        dlg.DefaultExt = "txt"
        dlg.Filter = "Text Files (.txt)|*.txt|All Files (*.*)|*.*"
        dlg.AddExtension = True
        dlg.CheckFileExists = True
        dlg.Multiselect = False
        ' On Cancel the earlier path stays in the box.
        If (dlg.ShowDialog = Windows.Forms.DialogResult.OK) Then
            Me.tbLogFilePath.Text = dlg.FileName
        End If

    End Sub

    Private Sub btnAnalyze_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnalyze.Click

        ' The box is editable, so this path may be empty or missing; only the dialog checks
        ' existence.
        parseLogFile(tbLogFilePath.Text)
    End Sub

    Protected Sub collectUniqueTimezones()

    End Sub

    Protected Sub parseLogFile(ByVal sourceFile As String)



    End Sub

End Class
