''' <summary>
''' Keeps reminder notes for three users, each in its own in-memory list (Bugmelist_1, Bugmelist_2,
''' Bugmelist_3) backed by its own data file in a folder under the common application data folder.
''' Load sets the three file paths, reads each file into its list and drops notes whose to date has
''' passed. Save checks the entered date range and puts the note in the first free slot of the
''' checked user's list. Delete blanks that user's list and empties its file, while Deactivate
''' writes all three lists back to disk, five lines per note. Each list is kept packed from slot 0,
''' and the first slot with an empty note marks its end; Save, Deactivate and the expiry pass all
''' rely on that rule.
''' </summary>
Public Class frmremindem

    ''' <summary>
    ''' Full paths of the three users' data files, set in Load; Delete and Deactivate open these, so
    ''' they hold no path until Load has run.
    ''' </summary>
    Public remdat1_path As String
    Public remdat2_path As String
    Public remdat3_path As String


    ''' <summary>
    ''' Acts on each user whose option is checked, resetting slots 0 to 60 of that user's list to
    ''' the same empty pattern Load uses: no name or note, weekly 9 and the placeholder dates. With
    ''' the first note empty, Deactivate's scan then writes nothing for this user.
    ''' </summary>
    Private Sub cmddelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmddelete.Click
        'does not delete directory
        Dim rfile As Integer
        Dim x As Integer

        If optuser1.Checked = True Then
            For x = 0 To 60
                Bugmelist_1(x).name = ""
                Bugmelist_1(x).note = ""
                Bugmelist_1(x).weekly = 9
                Bugmelist_1(x).fromdate = #1/1/2000#
                Bugmelist_1(x).todate = #1/1/2000#
            Next
            ' Opening the file for Output and closing it at once truncates it to zero length, so
            ' the notes are gone from disk straight away and not only at the next Deactivate.
            rfile = FreeFile()
            FileOpen(rfile, remdat1_path, OpenMode.Output, OpenAccess.Write, OpenShare.Shared)
            FileClose(rfile)
        End If
        If optuser2.Checked = True Then
            For x = 0 To 60
                Bugmelist_2(x).name = ""
                Bugmelist_2(x).note = ""
                Bugmelist_2(x).weekly = 9
                Bugmelist_2(x).fromdate = #1/1/2000#
                Bugmelist_2(x).todate = #1/1/2000#
            Next
            rfile = FreeFile()
            FileOpen(rfile, remdat2_path, OpenMode.Output, OpenAccess.Write, OpenShare.Shared)
            FileClose(rfile)
        End If
        If optuser3.Checked = True Then
            For x = 0 To 60
                Bugmelist_3(x).name = ""
                Bugmelist_3(x).note = ""
                Bugmelist_3(x).weekly = 9
                Bugmelist_3(x).fromdate = #1/1/2000#
                Bugmelist_3(x).todate = #1/1/2000#
            Next
            rfile = FreeFile()
            FileOpen(rfile, remdat3_path, OpenMode.Output, OpenAccess.Write, OpenShare.Shared)
            FileClose(rfile)
        End If
        lbldone.Text = " MESSAGES FOR THIS USER HAVE BEEN DELETED "
        lbldone.Refresh()
    End Sub

    ''' <summary>
    ''' Checks the from and to dates in stages and stops at the first failure with a message in
    ''' lbldone. If every check passes, it stores the note in the checked user's list in memory
    ''' only.
    ''' </summary>
    Private Sub cmdsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsave.Click
        Dim x As Integer
        Dim leapyear As Boolean
        Dim fyear As Integer
        Dim tyear As Integer
        Dim fromdate As Date
        Dim todate As Date
        'make sure that no invalid dates are entered
        'feb on leap years has 29 days
        Select Case cmbofrommonth.Text
            ' Rejects day 31 for the 30-day months and days 30 and 31 for February. Whether
            ' February 29 is allowed depends on the year, so that case is checked after the year
            ' is chosen.
            Case "April", "June", "September", "November"
                If cmbofromday.Text = "31" Then
                    lbldone.Text = " A NON VALID DATE HAS BEEN ENTERED "
                    lbldone.Refresh()
                    Exit Sub
                End If
            Case "February"
                If cmbofromday.Text = "30" Or cmbofromday.Text = "31" Then
                    lbldone.Text = " A NON VALID DATE HAS BEEN ENTERED "
                    lbldone.Refresh()
                    Exit Sub
                End If
        End Select
        ' The same month and day checks, applied to the to date.
        Select Case cmbotomonth.Text
            Case "April", "June", "September", "November"
                If cmbotoday.Text = "31" Then
                    lbldone.Text = " A NON VALID DATE HAS BEEN ENTERED "
                    lbldone.Refresh()
                    Exit Sub
                End If
            Case "February"
                If cmbotoday.Text = "30" Or cmbotoday.Text = "31" Then
                    lbldone.Text = " A NON VALID DATE HAS BEEN ENTERED "
                    lbldone.Refresh()
                    Exit Sub
                End If
        End Select
        ' Month and day come from the combos, and the year from an option pair: This Year gives
        ' today's year and Next Year gives today's year plus one.
        If optthisyearfrom.Checked = True Then
            fyear = Date.Today.Year
        End If
        If optnextyearfrom.Checked = True Then
            fyear = Date.Today.Year + 1
        End If
        If optthisyearto.Checked = True Then
            tyear = Date.Today.Year
        End If
        If optnextyearto.Checked = True Then
            tyear = Date.Today.Year + 1
        End If
        ' Leap years: a year divisible by 400 is one, and so is a year divisible by 4 but not by
        ' 100. A year divisible by 100 but not by 400 fails both tests, so February 29 is rejected
        ' for it.
        leapyear = False
        'make sure feb 29 is only entered for leap years
        If cmbofrommonth.Text = "February" Then
            If cmbofromday.Text = "29" Then
                If fyear Mod 400 = 0 Then
                    leapyear = True
                End If
                If fyear Mod 4 = 0 And fyear Mod 100 <> 0 Then
                    leapyear = True
                End If
                If leapyear = False Then
                    lbldone.Text = " A NON VALID DATE HAS BEEN ENTERED "
                    lbldone.Refresh()
                    Exit Sub
                End If
            End If
        End If
        ' Reset before the to-date check, so a leap result for the from year cannot carry over
        ' when the to year differs.
        leapyear = False
        If cmbotomonth.Text = "February" Then
            If cmbotoday.Text = "29" Then
                If tyear Mod 400 = 0 Then
                    leapyear = True
                End If
                If tyear Mod 4 = 0 And tyear Mod 100 <> 0 Then
                    leapyear = True
                End If
                If leapyear = False Then
                    lbldone.Text = " A NON VALID DATE HAS BEEN ENTERED "
                    lbldone.Refresh()
                    Exit Sub
                End If
            End If
        End If

        ' The checks above run first so this conversion only sees dates that exist;
        ' Convert.ToDateTime throws on input like "February 30,2025". The text is built as month
        ' name, space, day, comma and year, for example "March 5,2025", and read with the invariant
        ' culture, whose month names are English, whatever the PC's language.
        fromdate = Convert.ToDateTime(cmbofrommonth.Text & " " & cmbofromday.Text & "," & fyear, Globalization.CultureInfo.InvariantCulture)
        todate = Convert.ToDateTime(cmbotomonth.Text & " " & cmbotoday.Text & "," & tyear, Globalization.CultureInfo.InvariantCulture)
        'make sure from date is not greater than to date
        'make sure to date is not less than today
        If DateDiff("d", fromdate, todate) < 0 Then
            lbldone.Text = " A NON VALID DATE HAS BEEN ENTERED "
            lbldone.Refresh()
            Exit Sub
        End If
        ' A to date of today gives 0 and passes, so a note may end today. Load's expiry pass keeps
        ' such a note too, because it removes only to dates strictly before today.
        If DateDiff("d", Date.Today, todate) < 0 Then
            lbldone.Text = " A NON VALID DATE HAS BEEN ENTERED "
            lbldone.Refresh()
            Exit Sub
        End If
        ' x walks from slot 0 to the first slot whose note is empty. Because the list is packed,
        ' that is the slot just after the last note.
        x = 0
        If optuser1.Checked = True Then
            While Bugmelist_1(x).note <> ""
                ' The limit is tested before the increment, so slot 60 can still be filled. If
                ' slots 0 to 59 are full, x reaches 60, and the save stops only if slot 60 is full
                ' as well. That caps each list at 61 notes, and Save never writes slot 61, which
                ' ends Deactivate's scan at the latest there.
                If x = 60 Then
                    lbldone.Text = " YOU HAVE TOO MANY SAVED MESSAGES "
                    lbldone.Refresh()
                    Exit Sub
                End If
                x = x + 1
            End While
            Bugmelist_1(x).name = txtname.Text
            Bugmelist_1(x).note = txtmsg.Text
            Bugmelist_1(x).fromdate = Convert.ToDateTime(cmbofrommonth.Text & " " & cmbofromday.Text & "," & fyear, Globalization.CultureInfo.InvariantCulture)
            Bugmelist_1(x).todate = Convert.ToDateTime(cmbotomonth.Text & " " & cmbotoday.Text & "," & tyear, Globalization.CultureInfo.InvariantCulture)
            ' Weekly gets the picker's position plus one, so the first entry stores 1 and the
            ' seventh stores 7. When Daily is chosen, weekly is not written here and keeps the
            ' slot's current value, which is 9 for a blanked slot.
            If optweekly.Checked = True Then
                Bugmelist_1(x).weekly = cmbodaysofweek.SelectedIndex + 1 'zero based index
            End If
        End If
        ' Same search and fill as above, for user 2's list.
        If optuser2.Checked = True Then
            While Bugmelist_2(x).note <> ""
                If x = 60 Then
                    lbldone.Text = " YOU HAVE TOO MANY SAVED MESSAGES "
                    lbldone.Refresh()
                    Exit Sub
                End If
                x = x + 1
            End While
            Bugmelist_2(x).name = txtname.Text
            Bugmelist_2(x).note = txtmsg.Text
            Bugmelist_2(x).fromdate = Convert.ToDateTime(cmbofrommonth.Text & " " & cmbofromday.Text & "," & fyear, Globalization.CultureInfo.InvariantCulture)
            Bugmelist_2(x).todate = Convert.ToDateTime(cmbotomonth.Text & " " & cmbotoday.Text & "," & tyear, Globalization.CultureInfo.InvariantCulture)
            If optweekly.Checked = True Then
                Bugmelist_2(x).weekly = cmbodaysofweek.SelectedIndex + 1 'zero based index
            End If
        End If
        ' Same search and fill as above, for user 3's list.
        If optuser3.Checked = True Then
            While Bugmelist_3(x).note <> ""
                If x = 60 Then
                    lbldone.Text = " YOU HAVE TOO MANY SAVED MESSAGES "
                    lbldone.Refresh()
                    Exit Sub
                End If
                x = x + 1
            End While
            Bugmelist_3(x).name = txtname.Text
            Bugmelist_3(x).note = txtmsg.Text
            Bugmelist_3(x).fromdate = Convert.ToDateTime(cmbofrommonth.Text & " " & cmbofromday.Text & "," & fyear, Globalization.CultureInfo.InvariantCulture)
            Bugmelist_3(x).todate = Convert.ToDateTime(cmbotomonth.Text & " " & cmbotoday.Text & "," & tyear, Globalization.CultureInfo.InvariantCulture)
            If optweekly.Checked = True Then
                Bugmelist_3(x).weekly = cmbodaysofweek.SelectedIndex + 1 'zero based index
            End If
        End If
        ' The note is only in memory at this point. It reaches the user's file the next time
        ' Deactivate runs.
        lbldone.Text = "  DONE: MESSAGE WILL BE SAVED WHEN PROGRAM EXITS "
        lbldone.Refresh()
    End Sub

    ''' <summary>
    ''' Runs every time the form loses focus and rewrites all three users' files from memory, so
    ''' this is what puts saved notes on disk and takes expired ones off it.
    ''' </summary>
    Private Sub frmremindem_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        Dim rfile, x As Integer
        ' Output mode truncates the file first, so afterwards it holds exactly the notes before
        ' the first empty slot, in list order.
        rfile = FreeFile()
        FileOpen(rfile, remdat1_path, OpenMode.Output, OpenAccess.Write, OpenShare.Shared)
        x = 0
        ' Each note is written as five lines in a fixed order: name, note, weekly, from date, to
        ' date. Load reads them back in the same order, so a change to one side needs the same
        ' change to the other.
        While Bugmelist_1(x).note <> ""
            PrintLine(rfile, Bugmelist_1(x).name)
            PrintLine(rfile, Bugmelist_1(x).note)
            PrintLine(rfile, Bugmelist_1(x).weekly)
            PrintLine(rfile, Bugmelist_1(x).fromdate)
            PrintLine(rfile, Bugmelist_1(x).todate)
            x = x + 1
        End While
        FileClose(rfile)
        rfile = FreeFile()
        FileOpen(rfile, remdat2_path, OpenMode.Output, OpenAccess.Write, OpenShare.Shared)
        x = 0
        While Bugmelist_2(x).note <> ""
            PrintLine(rfile, Bugmelist_2(x).name)
            PrintLine(rfile, Bugmelist_2(x).note)
            PrintLine(rfile, Bugmelist_2(x).weekly)
            PrintLine(rfile, Bugmelist_2(x).fromdate)
            PrintLine(rfile, Bugmelist_2(x).todate)
            x = x + 1
        End While
        FileClose(rfile)
        rfile = FreeFile()
        FileOpen(rfile, remdat3_path, OpenMode.Output, OpenAccess.Write, OpenShare.Shared)
        x = 0
        While Bugmelist_3(x).note <> ""
            PrintLine(rfile, Bugmelist_3(x).name)
            PrintLine(rfile, Bugmelist_3(x).note)
            PrintLine(rfile, Bugmelist_3(x).weekly)
            PrintLine(rfile, Bugmelist_3(x).fromdate)
            PrintLine(rfile, Bugmelist_3(x).todate)
            x = x + 1
        End While
        FileClose(rfile)

    End Sub

    ''' <summary>
    ''' Has no body; notes reach disk through Deactivate.
    ''' </summary>
    Private Sub frmremindem_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    End Sub


    Private Sub frmremindem_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
    End Sub

    ''' <summary>
    ''' Load reads each user's file into memory, then drops expired notes. It repeats this for users
    ''' 1, 2 and 3.
    ''' </summary>
    Private Sub frmremindem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim x As Integer
        Dim y As Integer
        Dim rfile As Integer


        ' Starts each combo on its first entry so Save reads a real month, day and weekday even if
        ' the user never touches them.
        cmbofrommonth.SelectedIndex = 0
        cmbofromday.SelectedIndex = 0
        cmbotomonth.SelectedIndex = 0
        cmbotoday.SelectedIndex = 0
        cmbodaysofweek.SelectedIndex = 0

        ' Creates the data folder under the machine-wide application data folder when it is
        ' missing. All three file paths below point into it.
        If Not My.Computer.FileSystem.DirectoryExists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Telvonor") Then
            MkDir(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Telvonor")
        End If
        remdat1_path = (Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Telvonor\remdat1.dat")
        remdat2_path = (Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Telvonor\remdat2.dat")
        remdat3_path = (Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Telvonor\remdat3.dat")


        ' Blanks every slot first so entries past the end of the file read as free. Slot 61 is
        ' blanked too, because the shift below moves it into slot 60.
        For x = 0 To 61
            Bugmelist_1(x).name = ""
            Bugmelist_1(x).note = ""
            Bugmelist_1(x).weekly = 9
            Bugmelist_1(x).fromdate = #1/1/2000#
            Bugmelist_1(x).todate = #1/1/2000#
        Next
        rfile = FreeFile()
        ' Opening in Append mode and closing at once creates an empty file when none exists and
        ' leaves an existing file as it is. This way the Input open below does not fail on a first
        ' run.
        FileOpen(rfile, remdat1_path, OpenMode.Append, OpenAccess.Write, OpenShare.Shared)
        FileClose(rfile)

        rfile = FreeFile()
        FileOpen(rfile, remdat1_path, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
        x = 0
        ' Reads five lines per note until end of file, in Deactivate's write order. CInt and CDate
        ' turn the weekly and date lines back into their field types, and x ends one past the last
        ' note read.
        While Not EOF(rfile)
            Bugmelist_1(x).name = LineInput(rfile)
            Bugmelist_1(x).note = LineInput(rfile)
            Bugmelist_1(x).weekly = CInt(LineInput(rfile))
            Bugmelist_1(x).fromdate = CDate(LineInput(rfile))
            Bugmelist_1(x).todate = CDate(LineInput(rfile))
            x = x + 1
        End While
        FileClose(rfile)

        rfile = FreeFile()
        ' The file keeps its notes until Deactivate rewrites it from memory, so a crash before
        ' then loses nothing.
        FileOpen(rfile, remdat1_path, OpenMode.Append, OpenAccess.Write, OpenShare.Shared)
        FileClose(rfile)

        ' Removes notes whose to date is before today by shifting later slots down one place. This
        ' keeps the list packed with no gaps, which Save and Deactivate depend on. The scan runs from
        ' the end, so the note shifted into slot x has been checked already.
        For x = 60 To 0 Step -1
            If Not Bugmelist_1(x).note = "" Then
                If Bugmelist_1(x).todate < System.DateTime.Today Then
                    ' For example, with A, B and C in slots 0 to 2 and B expired, x = 1 copies C
                    ' into slot 1 and the blank slot 3 into slot 2, which leaves A, C with no gap.
                    For y = x To 60
                        Bugmelist_1(y).name = Bugmelist_1(y + 1).name
                        Bugmelist_1(y).note = Bugmelist_1(y + 1).note
                        Bugmelist_1(y).weekly = Bugmelist_1(y + 1).weekly
                        Bugmelist_1(y).fromdate = Bugmelist_1(y + 1).fromdate
                        Bugmelist_1(y).todate = Bugmelist_1(y + 1).todate
                    Next
                End If
            End If
        Next

        ' User 2 goes through the same blank, create, read and expiry steps as user 1, with its
        ' own list and file.
        For x = 0 To 61
            Bugmelist_2(x).name = ""
            Bugmelist_2(x).note = ""
            Bugmelist_2(x).weekly = 9
            Bugmelist_2(x).fromdate = #1/1/2000#
            Bugmelist_2(x).todate = #1/1/2000#
        Next
        rfile = FreeFile()
        FileOpen(rfile, remdat2_path, OpenMode.Append, OpenAccess.Write, OpenShare.Shared)
        FileClose(rfile)

        rfile = FreeFile()
        FileOpen(rfile, remdat2_path, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
        x = 0
        While Not EOF(rfile)
            Bugmelist_2(x).name = LineInput(rfile)
            Bugmelist_2(x).note = LineInput(rfile)
            Bugmelist_2(x).weekly = CInt(LineInput(rfile))
            Bugmelist_2(x).fromdate = CDate(LineInput(rfile))
            Bugmelist_2(x).todate = CDate(LineInput(rfile))
            x = x + 1
        End While
        FileClose(rfile)

        rfile = FreeFile()
        FileOpen(rfile, remdat2_path, OpenMode.Append, OpenAccess.Write, OpenShare.Shared)
        FileClose(rfile)

        For x = 60 To 0 Step -1
            If Not Bugmelist_2(x).note = "" Then
                If Bugmelist_2(x).todate < System.DateTime.Today Then
                    For y = x To 60
                        Bugmelist_2(y).name = Bugmelist_2(y + 1).name
                        Bugmelist_2(y).note = Bugmelist_2(y + 1).note
                        Bugmelist_2(y).weekly = Bugmelist_2(y + 1).weekly
                        Bugmelist_2(y).fromdate = Bugmelist_2(y + 1).fromdate
                        Bugmelist_2(y).todate = Bugmelist_2(y + 1).todate
                    Next
                End If
            End If
        Next

        ' User 3 repeats the same steps, with its own list and file.
        For x = 0 To 61
            Bugmelist_3(x).name = ""
            Bugmelist_3(x).note = ""
            Bugmelist_3(x).weekly = 9
            Bugmelist_3(x).fromdate = #1/1/2000#
            Bugmelist_3(x).todate = #1/1/2000#
        Next
        rfile = FreeFile()
        FileOpen(rfile, remdat3_path, OpenMode.Append, OpenAccess.Write, OpenShare.Shared)
        FileClose(rfile)

        rfile = FreeFile()
        FileOpen(rfile, remdat3_path, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
        x = 0
        While Not EOF(rfile)
            Bugmelist_3(x).name = LineInput(rfile)
            Bugmelist_3(x).note = LineInput(rfile)
            Bugmelist_3(x).weekly = CInt(LineInput(rfile))
            Bugmelist_3(x).fromdate = CDate(LineInput(rfile))
            Bugmelist_3(x).todate = CDate(LineInput(rfile))
            x = x + 1
        End While
        FileClose(rfile)

        rfile = FreeFile()
        FileOpen(rfile, remdat3_path, OpenMode.Append, OpenAccess.Write, OpenShare.Shared)
        FileClose(rfile)

        For x = 60 To 0 Step -1
            If Not Bugmelist_3(x).note = "" Then
                If Bugmelist_3(x).todate < System.DateTime.Today Then
                    For y = x To 60
                        Bugmelist_3(y).name = Bugmelist_3(y + 1).name
                        Bugmelist_3(y).note = Bugmelist_3(y + 1).note
                        Bugmelist_3(y).weekly = Bugmelist_3(y + 1).weekly
                        Bugmelist_3(y).fromdate = Bugmelist_3(y + 1).fromdate
                        Bugmelist_3(y).todate = Bugmelist_3(y + 1).todate
                    Next
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reads Readme.txt from the process's current directory, not from the data folder. It rejoins
    ''' the lines with CR LF so the text box keeps the file's line breaks, then shows the text on
    ''' the readmescr form.
    ''' </summary>
    Private Sub ReadmeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadmeToolStripMenuItem.Click
        Dim rfile As Integer
        Dim Output As String
        Dim input As String


        readmescr.Visible = True
        rfile = FreeFile()
        FileOpen(rfile, (Environment.CurrentDirectory & "\Readme.txt"), OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
        Output = ""
        While Not EOF(rfile)
            input = LineInput(rfile)
            Output = Output & input & vbCrLf
        End While
        readmescr.TextBox1.Text = Output
        readmescr.Show()
        FileClose(rfile)
    End Sub

    ''' <summary>
    ''' Daily disables the weekday picker, its frame and its label. Save reads the picker only when
    ''' Weekly is checked, so the picker has no effect while it is disabled.
    ''' </summary>
    Private Sub optdaily_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optdaily.CheckedChanged
        frameweekly.Enabled = False
        Label2.Enabled = False
        cmbodaysofweek.Enabled = False
    End Sub

    ''' <summary>
    ''' Weekly re-enables the picker so a day of the week can be chosen for the note.
    ''' </summary>
    Private Sub optweekly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optweekly.CheckedChanged
        frameweekly.Enabled = True
        Label2.Enabled = True
        cmbodaysofweek.Enabled = True
    End Sub

    ''' <summary>
    ''' Switching user clears the status line, so a message left by the last save or delete does not
    ''' seem to refer to the newly chosen user.
    ''' </summary>
    Private Sub optuser1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optuser1.CheckedChanged
        lbldone.Text = ""
        lbldone.Refresh()
    End Sub

    Private Sub optuser2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optuser2.CheckedChanged
        lbldone.Text = ""
        lbldone.Refresh()
    End Sub

    Private Sub optuser3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optuser3.CheckedChanged
        lbldone.Text = ""
        lbldone.Refresh()
    End Sub


    ''' <summary>
    ''' Resets each combo to its first entry, as Load does, and sets the options to user 1, Daily
    ''' and this year for both dates. Checking optdaily here also fires its handler, which disables
    ''' the weekday picker.
    ''' </summary>
    Private Sub cmdclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclear.Click
        txtname.Text = ""
        txtmsg.Text = ""
        lbldone.Text = ""
        cmbofrommonth.SelectedIndex = 0
        cmbofromday.SelectedIndex = 0
        cmbotomonth.SelectedIndex = 0
        cmbotoday.SelectedIndex = 0
        cmbodaysofweek.SelectedIndex = 0
        optuser1.Checked = True
        optdaily.Checked = True
        optthisyearfrom.Checked = True
        optthisyearto.Checked = True
        lbldone.Text = "                                                 "
        lbldone.Refresh()
    End Sub

    Private Sub optnextyearfrom_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optnextyearfrom.CheckedChanged

    End Sub
End Class
