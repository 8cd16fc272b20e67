''' <summary>
''' Each test gets a fresh temporary log directory and a shown Form1, because xUnit builds a new
''' instance per test and calls Dispose afterwards. The directory holds two digit-named logs and a
''' text file. Analyze ticks the filter check boxes, presses Button1, and reads the list back as
''' "line|file|date" strings that the tests compare.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly form As New Form1
    ''' <summary>
    ''' A random name under the temp folder gives each test instance its own directory.
    ''' </summary>
    Private ReadOnly logs As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        Directory.CreateDirectory(logs)
        ' The file name encodes the date, as the expected rows show: 010516 becomes 2016-01-05.
        File.WriteAllLines(Path.Combine(logs, "010516.LOG"), {"++ (0001) Alice logged on", "D- Alice sent game.zip", "U+ Bob sent text.zip", "   Node 1 idle"})
        File.WriteAllLines(Path.Combine(logs, "010616.log"), {"X- Bob ran a door", "N  New user Carol", "++ (0002) bob logged on"})
        ' This line looks like a logon, yet no expected row comes from it, so only files ending in
        ' .log are read, in either letter case.
        File.WriteAllLines(Path.Combine(logs, "notes.txt"), {"++ not a log"})
        form.txtLogPath.Text = logs
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        Directory.Delete(logs, True)
    End Sub

    ' Checks the named filters, presses Analyze and returns the rows as "line|file|date".
    Private Function Analyze(ByVal ParamArray filters As String()) As String()
        For Each name As String In filters
            ' Find with searchAll set to True also searches nested containers, not only the form's
            ' direct children.
            CType(form.Controls.Find(name, True)(0), CheckBox).Checked = True
        Next
        form.Button1.PerformClick()
        Return Rows()
    End Function

    Private Function Rows() As String()
        ' Subitem 1 holds the file name and subitem 2 the date.
        Return form.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & "|" & i.SubItems(1).Text & "|" & i.SubItems(2).Text).ToArray()
    End Function

    <Theory>
    <InlineData("cbxLogons", "++ (0001) Alice logged on|010516.LOG|2016-01-05", "++ (0002) bob logged on|010616.log|2016-01-06")>
    <InlineData("cbxDownloads", "D- Alice sent game.zip|010516.LOG|2016-01-05")>
    <InlineData("cbxUploads", "U+ Bob sent text.zip|010516.LOG|2016-01-05")>
    <InlineData("cbxXtrn", "X- Bob ran a door|010616.log|2016-01-06")>
    <InlineData("cbxNewUsers", "N  New user Carol|010616.log|2016-01-06")>
    Public Sub AnalyzeListsOnlyTheLinesOfTheCheckedFilterFromEveryLog(ByVal filter As String, ByVal ParamArray expected As String())
        ' Sorting both sides makes the check ignore the order in which rows were added.
        Assert.Equal(expected.OrderBy(Function(r) r), Analyze(filter).OrderBy(Function(r) r))
        ' Two .log files give a maximum of 2, so the .txt file is not counted.
        Assert.Equal(2, form.ToolStripProgressBar1.Maximum)
    End Sub

    <Fact>
    Public Sub TextSearchNarrowsTheCheckedKindsOrAloneMatchesAnyLineIgnoringCase()
        form.txtUser.Text = "BOB"
        ' Both filters together keep only the logon lines that contain the text, ignoring case, so
        ' Alice's logon drops out.
        Assert.Equal({"++ (0002) bob logged on|010616.log|2016-01-06"}, Analyze("cbxLogons", "ckTextSearch"))
        form.cbxLogons.Checked = False
        ' ckTextSearch stays checked from the previous call, so the search alone now matches any
        ' line mentioning bob in either file.
        Assert.Equal({"++ (0002) bob logged on", "U+ Bob sent text.zip", "X- Bob ran a door"},
                     Analyze().Select(Function(r) r.Split("|"c)(0)).OrderBy(Function(r) r))
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheList()
        Assert.NotEmpty(Analyze("cbxLogons"))
        form.Button2.PerformClick()
        Assert.Empty(form.ListView1.Items)
    End Sub

    <Fact>
    Public Sub ColumnClickSortsAscendingThenDescending()
        Analyze("cbxDownloads", "cbxUploads", "cbxXtrn")
        ' OnColumnClick is protected, so reflection raises ColumnClick as a header click would.
        Dim click = Sub(column As Integer) GetType(ListView).GetMethod("OnColumnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form.ListView1, {New ColumnClickEventArgs(column)})
        click(0)
        Assert.Equal({"D- Alice sent game.zip", "U+ Bob sent text.zip", "X- Bob ran a door"}, Rows().Select(Function(r) r.Split("|"c)(0)))
        click(0)
        ' A second click on the same column reverses the ascending D, U, X order.
        Assert.Equal({"X- Bob ran a door", "U+ Bob sent text.zip", "D- Alice sent game.zip"}, Rows().Select(Function(r) r.Split("|"c)(0)))
    End Sub

    <Fact>
    Public Sub LoadCfgFileStopsWhenTheFileIsMissingElseBuildsTheConnectionStringFromTrimmedValues()
        Dim before As String = Environment.CurrentDirectory
        ' LoadCfgFile looks for config.cfg in the current directory, which starts out empty here.
        Environment.CurrentDirectory = logs
        ' Closes the message box that reports the missing file.
        Dim closer As New Timer With {.Interval = 200, .Enabled = True}
        ' The message box blocks until it is closed, and this tick runs on the UI message loop
        ' every 200 ms to close it.
        AddHandler closer.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot form).ToList().ForEach(Sub(f) f.Close())
        Try
            form.LoadCfgFile()
            Assert.Null(form.ConStr)
            ' The padding shows that ConStr uses trimmed values while dbase, checked below, keeps
            ' the raw server and database lines.
            File.WriteAllLines("config.cfg", {" srv ", "db ", "True", " user", "pw ", "c:\logs", "c:\out"})
            form.LoadCfgFile()
        Finally
            closer.Dispose()
            Environment.CurrentDirectory = before
        End Try
        Assert.Equal("Data Source=srv;Initial Catalog=db;Persist Security Info=True;User ID=user;Password=pw", form.ConStr)
        Assert.Equal("SRV= srv  DB=db ", form.dbase)
        Assert.Equal("c:\logs", form.inputpath)
        Assert.Equal("c:\out", form.outputpath)
    End Sub

End Class
