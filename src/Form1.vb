''' <summary>
''' Searches a chosen folder of log files and lists matching lines in ListView1, with the file name
''' and a date taken from that name. Button1 runs AnalyzeLogFiles, which scans each file line by
''' line and passes hits to AddToList; ContainsText and ReturnDateFromFileName supply the text
''' filter and the date column. Column clicks re-sort the list through ListViewItemComparer, and
''' sortColumn remembers the last column clicked so a repeat click can flip the order. LoadCfgFile
''' fills the ConStr, dbase, inputpath and outputpath fields from config.cfg.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Starts at -1 so the first click on any column counts as a new column and sorts ascending.
    ''' </summary>
    Dim sortColumn As Integer = -1
    Public ConStr As String
    Public dbase As String
    Public inputpath As String
    Public outputpath As String


    Sub LoadCfgFile()

        Try
            ' File number 1 is fixed and released by FileClose below. If opening fails, the
            ' message is shown and the public fields keep their old values.
            FileOpen(1, "config.cfg", OpenMode.Input)

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

        Dim MyDatasource As String
        Dim MyDatabase As String
        Dim MyPersistSecurity
        Dim MyUsername As String
        Dim MyPassword As String

        ' Lines are read in a fixed order, so config.cfg must hold these seven lines in this
        ' order. LineInput raises an error at end of file, so a shorter file fails partway
        ' through.
        MyDatasource = LineInput(1)
        MyDatabase = LineInput(1)
        MyPersistSecurity = LineInput(1)
        MyUsername = LineInput(1)
        MyPassword = LineInput(1)
        inputpath = LineInput(1)
        outputpath = LineInput(1)

        FileClose(1)

        ' Each part is trimmed here, but dbase below joins the untrimmed values.
        ConStr = "Data Source=" & Trim(MyDatasource) & ";Initial Catalog=" & Trim(MyDatabase) & ";Persist Security Info=" & Trim(MyPersistSecurity) & ";User ID=" & Trim(MyUsername) & ";Password=" & Trim(MyPassword)

        dbase = "SRV=" & MyDatasource & " DB=" & MyDatabase

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Call AnalyzeLogFiles()
    End Sub
    Sub AnalyzeLogFiles()

        ListView1.Items.Clear()

        ' An empty filter set would list nothing, so the scan is refused up front.
        If cbxDownloads.Checked = False And cbxLogons.Checked = False And cbxNewUsers.Checked = False And cbxUploads.Checked = False And cbxXtrn.Checked = False And ckTextSearch.Checked = False Then

            MsgBox("Please select some filters.", MsgBoxStyle.Exclamation)
            Exit Sub

        End If

        ' The trailing backslash makes DirInfo.FullName end in a separator, so FullName &
        ' file.Name below forms a valid path.
        Dim DirInfo As New System.IO.DirectoryInfo(txtLogPath.Text & "\")
        Dim Files As System.IO.FileInfo() = DirInfo.GetFiles()
        Dim file As System.IO.FileInfo
        Dim oneRow As String = ""

        Dim y As Integer = 0

        ' The first pass only counts the files the second pass will read, so the progress bar's
        ' Maximum matches the number of steps.
        For Each file In Files
            ' A file qualifies only if its name starts with a digit and its last three characters
            ' are "log" in any case.
            If IsNumeric(Mid(file.Name, 1, 1)) Then
                If UCase(Strings.Right(file.Name, 3)) = "LOG" Then
                    y = y + 1
                End If
            End If
        Next
        ToolStripProgressBar1.Maximum = y
        y = 0

        For Each file In Files
            If IsNumeric(Mid(file.Name, 1, 1)) Then
                If UCase(Strings.Right(file.Name, 3)) = "LOG" Then
                    Dim read As New System.IO.StreamReader(DirInfo.FullName & file.Name)

                    ' Peek returns -1 at end of stream, so the loop stops after the last line.
                    Do While read.Peek() >= 0
                        oneRow = read.ReadLine()

                        If cbxLogons.Checked Then
                            ' The category prefixes ("++", "D-", "U+", "X-", "N") start with
                            ' different characters, so a line can match at most one category and
                            ' is added at most once.
                            If Mid(oneRow, 1, 2) = "++" Then
                                ' When text search is also checked, it narrows each category
                                ' instead of adding lines of its own.
                                If ckTextSearch.Checked Then
                                    If ContainsText(oneRow, txtUser.Text) Then
                                        Call AddToList(oneRow, file.Name, ReturnDateFromFileName(file.Name))
                                    End If
                                Else
                                    Call AddToList(oneRow, file.Name, ReturnDateFromFileName(file.Name))
                                End If
                            End If
                        End If

                        If cbxDownloads.Checked Then
                            If Mid(oneRow, 1, 2) = "D-" Then
                                If ckTextSearch.Checked Then
                                    If ContainsText(oneRow, txtUser.Text) Then
                                        Call AddToList(oneRow, file.Name, ReturnDateFromFileName(file.Name))
                                    End If
                                Else
                                    Call AddToList(oneRow, file.Name, ReturnDateFromFileName(file.Name))
                                End If
                            End If
                        End If

                        If cbxUploads.Checked Then
                            If Mid(oneRow, 1, 2) = "U+" Then
                                If ckTextSearch.Checked Then
                                    If ContainsText(oneRow, txtUser.Text) Then
                                        Call AddToList(oneRow, file.Name, ReturnDateFromFileName(file.Name))
                                    End If
                                Else
                                    Call AddToList(oneRow, file.Name, ReturnDateFromFileName(file.Name))
                                End If
                            End If
                        End If

                        If cbxXtrn.Checked Then
                            If Mid(oneRow, 1, 2) = "X-" Then
                                If ckTextSearch.Checked Then
                                    If ContainsText(oneRow, txtUser.Text) Then
                                        Call AddToList(oneRow, file.Name, ReturnDateFromFileName(file.Name))
                                    End If
                                Else
                                    Call AddToList(oneRow, file.Name, ReturnDateFromFileName(file.Name))
                                End If
                            End If
                        End If

                        If cbxNewUsers.Checked Then
                            If Mid(oneRow, 1, 1) = "N" Then
                                If ckTextSearch.Checked Then
                                    If ContainsText(oneRow, txtUser.Text) Then
                                        Call AddToList(oneRow, file.Name, ReturnDateFromFileName(file.Name))
                                    End If
                                Else
                                    Call AddToList(oneRow, file.Name, ReturnDateFromFileName(file.Name))
                                End If
                            End If
                        End If

                        ' Text search alone has no category to narrow, so this branch adds any
                        ' line that contains the term.
                        If cbxLogons.Checked = False And cbxDownloads.Checked = False And cbxUploads.Checked = False And cbxNewUsers.Checked = False And cbxXtrn.Checked = False And ckTextSearch.Checked = True Then
                            'who has just what the user says, no filts here
                            If ContainsText(oneRow, txtUser.Text) Then
                                Call AddToList(oneRow, file.Name, ReturnDateFromFileName(file.Name))
                            End If
                        End If

                    Loop
                    read.Dispose()
                    y = y + 1
                    ' One step per finished file. The bar is reset to 0 once all files are done.
                    ToolStripProgressBar1.Value = y
                End If
            End If
        Next
        ToolStripProgressBar1.Value = 0
    End Sub

    ''' <summary>
    ''' Adds a row whose columns are the line, the file name, and the date.
    ''' </summary>
    Sub AddToList(ByVal text As String, ByVal filename As String, ByVal filedate As String)

        Dim item = New ListViewItem
        item.Text = text
        item.SubItems.Add(filename)
        item.SubItems.Add(filedate)
        ListView1.Items.Add(item)

    End Sub

    Private Sub ListView1_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListView1.ColumnClick
        ' A click on the same column flips the order, and a click on a new column starts
        ' ascending.
        If e.Column <> sortColumn Then
            ' Set the sort column to the new column.
            sortColumn = e.Column
            ' Set the sort order to ascending by default.
            ListView1.Sorting = Windows.Forms.SortOrder.Ascending
        Else
            ' Determine what the last sort order was and change it.
            If ListView1.Sorting = Windows.Forms.SortOrder.Ascending Then
                ListView1.Sorting = Windows.Forms.SortOrder.Descending
            Else
                ListView1.Sorting = Windows.Forms.SortOrder.Ascending
            End If
        End If
        ' Call the sort method to manually sort.
        ListView1.Sort()
        ' Set the ListViewItemSorter property to a new ListViewItemComparer
        ' object to sort the items in the ListView.
        ListView1.ListViewItemSorter = New ListViewItemComparer(e.Column, ListView1.Sorting)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ListView1.Items.Clear()
    End Sub

    ''' <summary>
    ''' Reorders the first six characters of the name from two-digit groups AA BB CC into
    ''' "20CC-AA-BB". For example, "AABBCC.log" gives "20CC-AA-BB". Shorter names yield shorter
    ''' pieces, because Mid returns what is there.
    ''' </summary>
    Function ReturnDateFromFileName(ByVal fname As String)

        Return "20" & Mid(fname, 5, 2) & "-" & Mid(fname, 1, 2) & "-" & Mid(fname, 3, 2)

    End Function

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub btnBrowser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowser.Click
        ' Seeding the dialog with the current path means a cancelled dialog writes that same path
        ' back to the text box.
        FolderBrowserDialog1.SelectedPath = txtLogPath.Text
        FolderBrowserDialog1.ShowDialog()
        txtLogPath.Text = Me.FolderBrowserDialog1.SelectedPath

    End Sub

    ''' <summary>
    ''' Case-insensitive substring test. It compares the term against every window of the same
    ''' length, starting at each position from 1 to Len(textin) + 1 - Len(searchterm).
    ''' </summary>
    Function ContainsText(ByVal textin As String, ByVal searchterm As String) As Boolean

        Dim cnt As Integer
        ' For textin "abc" and searchterm "BC", cnt runs from 1 to 2, and at 2 Mid gives "bc",
        ' which matches. A term longer than textin gives an upper bound below 1, so the loop never
        ' runs and the result is False.
        For cnt = 1 To Len(textin) + 1 - Len(searchterm)
            If UCase(Mid(textin, cnt, Len(searchterm))) = UCase(searchterm) Then
                Return True
            End If
        Next
        Return False

    End Function

End Class
