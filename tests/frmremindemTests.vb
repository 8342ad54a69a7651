Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Drives the real frmremindem as the program starts it: the form is shown, which runs Load, and its
''' controls are set and clicked. All tests share the notes lists and the data files, so they stay in
''' this one class, which xunit runs one test at a time.
''' </summary>
Public Class frmremindemTests
    Implements IDisposable

    ''' <summary>
    ''' The three data files live in this shared folder, and the constructor deletes them so that
    ''' each test starts with empty notes lists unless it writes a file itself before starting the
    ''' form.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "Telvonor")
    Private form As frmremindem

    ''' <summary>
    ''' xunit makes a new instance of the class for every test, so this cleanup runs before each
    ''' one.
    ''' </summary>
    Public Sub New()
        For Each name In {"remdat1.dat", "remdat2.dat", "remdat3.dat"}
            File.Delete(Path.Combine(folder, name))
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If form IsNot Nothing Then form.Dispose()
    End Sub

    ''' <summary>
    ''' Any earlier form is disposed first, so a second call behaves like a restart: Show runs Load
    ''' again, which reads the data files back into the lists.
    ''' </summary>
    Private Function Started() As frmremindem
        If form IsNot Nothing Then form.Dispose()
        form = New frmremindem()
        form.Show()
        Return form
    End Function

    ''' <summary>Raises Deactivate as another window taking the focus does.</summary>
    Private Shared Sub LoseFocus(f As Form)
        ' OnDeactivate is protected on Form, so it is reached by reflection through the non-public
        ' instance flags; the tests expect notes to be written to the files when this event runs.
        GetType(Form).GetMethod("OnDeactivate", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' The English month names and day numbers go in as Text, the same text a user would pick from
    ''' the lists.
    ''' </summary>
    Private Shared Sub Choose(f As frmremindem, frommonth As String, fromday As String, tomonth As String, today As String)
        f.cmbofrommonth.Text = frommonth
        f.cmbofromday.Text = fromday
        f.cmbotomonth.Text = tomonth
        f.cmbotoday.Text = today
    End Sub

    <Fact>
    Public Sub StartMakesTheFolderAndFiles()
        ' Removing the whole folder checks that starting the form creates the folder as well as
        ' the files.
        If Directory.Exists(folder) Then Directory.Delete(folder, True)
        Dim f = Started()
        Assert.Equal("REMINDEM", f.Text)
        Assert.NotNull(f.Icon)
        For Each name In {"remdat1.dat", "remdat2.dat", "remdat3.dat"}
            Assert.True(File.Exists(Path.Combine(folder, name)), name)
        Next
    End Sub

    <Fact>
    Public Sub LoadReadsNotesKeepsTheFileAndDropsExpiredOnes()
        ' A full list of 61 notes whose last two have expired.
        Dim later = New With {.text = "later", .todate = Date.Today.AddYears(1)}
        ' 1 + 58 + 2 = 61 notes make 305 lines. Dropping the two expired notes leaves 59 notes in
        ' slots 0 to 58 and blanks slots 59 and 60; a blanked slot gets weekly 9.
        Dim lines As New List(Of String)
        For Each note In {New With {.text = "ends today", .todate = Date.Today}}.Concat(Enumerable.Repeat(later, 58)).Concat(
                         {New With {.text = "gone", .todate = Date.Today.AddDays(-2)},
                          New With {.text = "gone too", .todate = Date.Today.AddDays(-1)}})
            lines.AddRange({"ME", note.text, "4", CStr(#1/1/2000#), CStr(note.todate)})
        Next
        File.WriteAllLines(Path.Combine(folder, "remdat1.dat"), lines)

        Dim f = Started()
        Assert.Equal("ends today", Bugmelist_1(0).note)
        Assert.Equal("later", Bugmelist_1(58).note)
        Assert.Equal("", Bugmelist_1(59).note)
        Assert.Equal("", Bugmelist_1(60).note)
        Assert.Equal(9, Bugmelist_1(60).weekly)
        Assert.Equal(4, Bugmelist_1(1).weekly)
        Assert.Equal(Date.Today.AddYears(1), Bugmelist_1(1).todate)
        ' Load drops expired notes only in memory; the file on disk still holds all 61 notes.
        Assert.Equal(lines, File.ReadAllLines(f.remdat1_path))
    End Sub

    <Fact>
    Public Sub SaveKeepsAWeeklyNoteEndingTodayForTheSelectedUser()
        Dim f = Started()
        f.optuser3.Checked = True
        f.txtname.Text = "ANN"
        f.txtmsg.Text = "water the plants"
        ' The to-date is today, given by its invariant month name, so the test shows that a note
        ' ending today counts as valid.
        Choose(f, "January", "1", Globalization.CultureInfo.InvariantCulture.DateTimeFormat.GetMonthName(Date.Today.Month), CStr(Date.Today.Day))
        f.optweekly.Checked = True
        f.cmbodaysofweek.SelectedIndex = 2
        ' Weekday index 2 is stored as weekly 3, and the note goes to user 3 because that user is
        ' selected; user 1's list stays empty.
        f.cmdsave.PerformClick()

        Assert.Equal("  DONE: MESSAGE WILL BE SAVED WHEN PROGRAM EXITS ", f.lbldone.Text)
        Assert.Equal("ANN", Bugmelist_3(0).name)
        Assert.Equal("water the plants", Bugmelist_3(0).note)
        Assert.Equal(3, Bugmelist_3(0).weekly)
        Assert.Equal(New Date(Date.Today.Year, 1, 1), Bugmelist_3(0).fromdate)
        Assert.Equal(Date.Today, Bugmelist_3(0).todate)
        Assert.Equal("", Bugmelist_1(0).note)

        ' The same dates on a PC whose culture has other month names and another calendar.
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        ' ar-SA has Arabic month names and a default calendar that is not Gregorian. The same
        ' English inputs must still give the same Gregorian dates.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("ar-SA")
        Try
            ' Slot 0 is already taken, so this second save fills slot 1.
            f.cmdsave.PerformClick()
        Finally
            ' The culture is restored in Finally so that a failing save cannot leave later tests
            ' running under ar-SA.
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
        Assert.Equal(New Date(Date.Today.Year, 1, 1), Bugmelist_3(1).fromdate)
        Assert.Equal(Date.Today, Bugmelist_3(1).todate)
    End Sub

    <Fact>
    Public Sub SaveRefusesDatesThatDoNotExistOrAreOutOfOrder()
        Dim f = Started()
        ' This year and next are never both leap years.
        Dim plainnext = Date.IsLeapYear(Date.Today.Year)
        ' The columns are from-month, from-day, to-month, to-day, from next year and to next year.
        ' If this year is a leap year, February 29 fails next year; otherwise it fails this year.
        ' The March row is real dates in reverse order.
        Dim cases As New List(Of Object()) From {
            New Object() {"April", "31", "December", "31", False, True},
            New Object() {"January", "1", "June", "31", False, True},
            New Object() {"February", "30", "December", "31", False, True},
            New Object() {"January", "1", "February", "31", False, True},
            New Object() {"February", "29", "December", "31", plainnext, True},
            New Object() {"January", "1", "February", "29", False, plainnext},
            New Object() {"March", "2", "March", "1", True, True}}
        ' A note from January 1 to January 1 of this year has already ended, unless today is
        ' January 1.
        If Date.Today.DayOfYear > 1 Then cases.Add(New Object() {"January", "1", "January", "1", False, False})
        For Each c In cases
            ' Clear returns the inputs to their defaults, user 1 among them, so a refused note
            ' would have shown up in Bugmelist_1(0).
            f.cmdclear.PerformClick()
            f.txtmsg.Text = "never kept"
            Choose(f, c(0), c(1), c(2), c(3))
            f.optnextyearfrom.Checked = c(4)
            f.optnextyearto.Checked = c(5)
            f.cmdsave.PerformClick()
            Assert.Equal(" A NON VALID DATE HAS BEEN ENTERED ", f.lbldone.Text)
            Assert.Equal("", Bugmelist_1(0).note)
        Next
    End Sub

    <Fact>
    Public Sub SaveRefusesANotePastTheLastSlotAndAFullListIsStillWritten()
        Dim f = Started()
        ' Filling slots 0 to 60 in memory uses every slot that can hold a note, so a 62nd note is
        ' refused.
        For x = 0 To 60
            Bugmelist_1(x).note = "note " & x
        Next
        f.txtmsg.Text = "one too many"
        Choose(f, "January", "1", "December", "31")
        f.optnextyearto.Checked = True
        f.cmdsave.PerformClick()
        Assert.Equal(" YOU HAVE TOO MANY SAVED MESSAGES ", f.lbldone.Text)

        LoseFocus(f)
        ' 61 notes × 5 lines = 305 lines, so a full list is written in full.
        Assert.Equal(61 * 5, File.ReadAllLines(f.remdat1_path).Length)
    End Sub

    <Fact>
    Public Sub NotesAreWrittenWhenTheWindowLosesFocusAndLoadedAtTheNextStart()
        Dim f = Started()
        f.optuser2.Checked = True
        f.txtmsg.Text = "Dentist at ten"
        Choose(f, "January", "1", "December", "31")
        f.optnextyearto.Checked = True
        f.cmdsave.PerformClick()
        LoseFocus(f)

        ' No name was typed, yet "ME" is written. A daily note is stored as weekly 9, and the
        ' lines are compared after Trim.
        Dim lines = File.ReadAllLines(f.remdat2_path)
        Assert.Equal(5, lines.Length)
        Assert.Equal({"ME", "Dentist at ten", "9"}, lines.Take(3).Select(Function(l) l.Trim()))
        Assert.Equal(New Date(Date.Today.Year, 1, 1), CDate(lines(3)))
        ' Choosing "to next year" gives December 31 of next year, while the from-date stays in
        ' this year.
        Assert.Equal(New Date(Date.Today.Year + 1, 12, 31), CDate(lines(4)))

        ' Restarting reloads the file, which proves the note survives a round trip through disk.
        Started()
        Assert.Equal("Dentist at ten", Bugmelist_2(0).note)
        Assert.Equal(New Date(Date.Today.Year + 1, 12, 31), Bugmelist_2(0).todate)
    End Sub

    <Fact>
    Public Sub DeleteAllClearsOnlyTheSelectedUser()
        Dim f = Started()
        Bugmelist_1(0).note = "kept"
        Bugmelist_3(0).note = "deleted"
        ' Putting text in user 3's file shows that Delete empties the file as well as the list in
        ' memory.
        File.WriteAllText(f.remdat3_path, "old")
        f.optuser3.Checked = True
        f.cmddelete.PerformClick()

        Assert.Equal(" MESSAGES FOR THIS USER HAVE BEEN DELETED ", f.lbldone.Text)
        Assert.Equal("", Bugmelist_3(0).note)
        Assert.Equal(9, Bugmelist_3(0).weekly)
        Assert.Equal("kept", Bugmelist_1(0).note)
        Assert.Equal(0L, New FileInfo(f.remdat3_path).Length)
    End Sub

    <Fact>
    Public Sub ClearResetsEveryInput()
        ' Every input is first moved off its default so that Clear has something to reset.
        Dim f = Started()
        f.optuser3.Checked = True
        f.optweekly.Checked = True
        f.optnextyearfrom.Checked = True
        f.optnextyearto.Checked = True
        f.txtname.Text = "ANN"
        f.txtmsg.Text = "text"
        f.cmbofrommonth.SelectedIndex = 5
        f.cmbotoday.SelectedIndex = 5
        f.cmbodaysofweek.SelectedIndex = 5
        f.cmdclear.PerformClick()

        Assert.True(f.optuser1.Checked)
        Assert.True(f.optdaily.Checked)
        Assert.True(f.optthisyearfrom.Checked)
        Assert.True(f.optthisyearto.Checked)
        Assert.Equal("", f.txtname.Text)
        Assert.Equal("", f.txtmsg.Text)
        Assert.Equal("January", f.cmbofrommonth.Text)
        Assert.Equal("1", f.cmbotoday.Text)
        Assert.Equal("Sunday", f.cmbodaysofweek.Text)
    End Sub

    <Fact>
    Public Sub HelpReadmeShowsReadmeTxt()
        Dim f = Started()
        ' Readme.txt is opened by a relative path, so the current directory is set to the test's
        ' base directory.
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        f.ReadmeToolStripMenuItem.PerformClick()

        Dim readme = Application.OpenForms.OfType(Of readmescr)().Single()
        ' Each line of the file is expected to end with CrLf in the text box, whatever line
        ' endings the file itself uses.
        Assert.Equal(String.Join(vbCrLf, File.ReadAllLines("Readme.txt")) & vbCrLf, readme.TextBox1.Text)
        ' Closing the window keeps it out of OpenForms, so later tests cannot find it there.
        readme.Close()
    End Sub

    <Fact>
    Public Sub WeeklyEnablesTheWeekdayAndDailyDisablesIt()
        Dim f = Started()
        f.optweekly.Checked = True
        Assert.True(f.cmbodaysofweek.Enabled)
        f.optdaily.Checked = True
        Assert.False(f.cmbodaysofweek.Enabled)
    End Sub

    <Fact>
    Public Sub ChoosingAUserClearsTheStatusLine()
        Dim f = Started()
        ' User 1 comes last, so if it starts out checked, every step is still a change of choice.
        For Each user In {f.optuser2, f.optuser3, f.optuser1}
            f.lbldone.Text = "old status"
            user.Checked = True
            Assert.Equal("", f.lbldone.Text)
        Next
    End Sub
End Class
