''' <summary>
''' Reads a user-chosen text file, pulls out IANA zone names with their POSIX TZ strings, and lets
''' the user look up an IANA zone by its POSIX string. parseLogFile resets both dictionaries and the
''' controls, fills dictMasterTimezoneDetails from the file, then calls collectUniqueTimezones to
''' build dictReverseIANA and the combo list. Picking a combo entry shows its IANA name.
''' </summary>
Public Class AnalyserForm

    ''' <summary>
    ''' Keyed by IANA name, so if a name appears on several lines, the last line's POSIX string
    ''' wins.
    ''' </summary>
    Dim dictMasterTimezoneDetails As Dictionary(Of String, oTimeZoneCalc)
    ''' <summary>
    ''' Keyed by POSIX string; its keys are exactly the items in cbPOSIXTimezone.
    ''' </summary>
    Dim dictReverseIANA As Dictionary(Of String, String)

    Private Sub AnalyserForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub setHeader(ByVal dtg As DataGridView)
        With dtg
            .Top = 5
            .Left = 5
            ' Makes the grid 50 pixels narrower than the form, and the right anchor keeps that gap
            ' as the form resizes.
            .Width = Me.Width - 50
            .Height = 260
            .Anchor = (AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right)

        End With

    End Sub

    Private Sub AnalyserForm_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize

    End Sub

    Private Sub btnSpecifySource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpecifySource.Click
        Dim dlg As OpenFileDialog = New OpenFileDialog
        dlg.DefaultExt = "txt"
        dlg.Filter = "Text Files (.txt)|*.txt|All Files (*.*)|*.*"
        dlg.AddExtension = True
        dlg.CheckFileExists = True
        dlg.Multiselect = False
        If (dlg.ShowDialog = Windows.Forms.DialogResult.OK) Then
            Me.tbLogFilePath.Text = dlg.FileName
        End If

    End Sub

    Private Sub btnAnalyze_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnalyze.Click

        ' The path is passed unchecked; if the read fails, parseLogFile shows the error in a
        ' message box.
        parseLogFile(tbLogFilePath.Text)
    End Sub

    ''' <summary>
    ''' Lists each POSIX string once and maps it to the first IANA zone that gave it.
    ''' </summary>
    Protected Sub collectUniqueTimezones()

        For Each tz As KeyValuePair(Of String, oTimeZoneCalc) In dictMasterTimezoneDetails
            ' Any later zone sharing a POSIX string is not recorded in the reverse map.
            If Not dictReverseIANA.ContainsKey(tz.Value.POSIXTimezone) Then
                dictReverseIANA.Add(tz.Value.POSIXTimezone, tz.Key)
                cbPOSIXTimezone.Items.Add(tz.Value.POSIXTimezone)
            End If
        Next

    End Sub

    ''' <summary>
    ''' A line names a time zone when a word starting with a letter and holding a slash (the IANA
    ''' name) is followed by another word (its POSIX TZ string). Other lines are skipped.
    ''' </summary>
    Protected Sub parseLogFile(ByVal sourceFile As String)

        ' Both maps are rebuilt on each run, so a second analysis does not mix with the first.
        dictMasterTimezoneDetails = New Dictionary(Of String, oTimeZoneCalc)
        dictReverseIANA = New Dictionary(Of String, String)
        cbPOSIXTimezone.Items.Clear()
        tbxIANA.Clear()

        Dim lines As String()
        Try
            lines = System.IO.File.ReadAllLines(sourceFile)
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

        For Each line As String In lines
            Dim words As String() = line.Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
            ' Stops one word early so words(i + 1) exists. For "zone Europe/London GMT0BST", i = 1
            ' matches and the next word becomes the POSIX string.
            For i As Integer = 0 To words.Length - 2
                If Char.IsLetter(words(i)(0)) And words(i).Contains("/") Then
                    dictMasterTimezoneDetails(words(i)) = New oTimeZoneCalc With {.POSIXTimezone = words(i + 1)}
                    Exit For
                End If
            Next
        Next

        collectUniqueTimezones()
    End Sub

    Private Sub cbPOSIXTimezone_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPOSIXTimezone.SelectedIndexChanged
        ' Clearing the list raises this with no entry chosen.
        If cbPOSIXTimezone.SelectedIndex >= 0 Then
            ' The lookup works because each combo item is the same string that was added as a key.
            tbxIANA.Text = dictReverseIANA(cbPOSIXTimezone.SelectedItem)
        End If
    End Sub

End Class
