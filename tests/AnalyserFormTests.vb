''' <summary>
''' Writes a temporary log with three zone lines, two of which share one POSIX TZ string, plus a
''' line without a zone. It then analyses the log in the form and checks that the combo box lists
''' each distinct POSIX string once, in order of first appearance, and that selecting one shows the
''' first IANA name logged with it.
''' </summary>
Public Class AnalyserFormTests

    <Fact>
    Public Sub AnalyzeListsEachPosixStringOnceAndShowsItsFirstIanaZone()
        Dim log As String = Path.GetTempFileName()
        File.WriteAllLines(log, {"12:00:01 zone America/New_York EST5EDT,M3.2.0,M11.1.0",
                                 "12:00:02 zone America/Detroit EST5EDT,M3.2.0,M11.1.0",
                                 "12:00:03 zone Europe/Paris CET-1CEST,M3.5.0,M10.5.0/3",
                                 "12:00:04 synchronization done"})
        Using form As New AnalyserForm
            form.Show()
            form.Controls("tbLogFilePath").Text = log
            CType(form.Controls("btnAnalyze"), Button).PerformClick()
            Dim zones = CType(form.Controls("cbPOSIXTimezone"), ComboBox)
            Assert.Equal({"EST5EDT,M3.2.0,M11.1.0", "CET-1CEST,M3.5.0,M10.5.0/3"}, zones.Items.Cast(Of String))
            zones.SelectedIndex = 0
            Assert.Equal("America/New_York", form.Controls("tbxIANA").Text)
        End Using
        File.Delete(log)
    End Sub

End Class
