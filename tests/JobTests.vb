' One test a job of ../shared/JOBS.md, through Form1 as the program shows it.
Public Class JobTests
    Implements IDisposable

    ' The test's own folder for the listview.rtf that Form2 reads.
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    ''' <summary>
    ''' Expected third sample row as nine comma-separated fields; the trailing space in "Computer "
    ''' survives Split, so the cell text must keep it too.
    ''' </summary>
    Private Const Row3 As String = "3,Syvizo 3,Computer ,DriverBooster,Syvizo,Passwort,10.10.2022,1235U,Test"

    <Fact>
    Public Sub TableShowsTheSampleRowsAndSelectionCopiesTheFirstSelectedRow()
        Using form As New Form1()
            form.Show()
            Assert.Equal(New Point(0, 0), form.Location)
            Assert.Equal({"Nr", "Pnutzer", "Art", "Programm", "User", "Passwort", "Datum", "Lizenznummer", "Bemerkung"},
                         form.ListView1.Columns.Cast(Of ColumnHeader).Select(Function(c) c.Text).ToArray())
            Assert.Equal({30, 50, 70, 100, 100, 100, 70, 100, 100},
                         form.ListView1.Columns.Cast(Of ColumnHeader).Select(Function(c) c.Width).ToArray())
            Assert.Equal(10, form.ListView1.Items.Count)
            ' Items(2) is the third row, and its nine subitems are compared field by field with
            ' Row3 split on commas.
            Assert.Equal(Row3.Split(","c), form.ListView1.Items(2).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray())

            ' Row 4 is selected before row 2, yet Text13 then holds row 2, so the copied row is
            ' the first selected in list order, not the most recently selected.
            form.ListView1.Items(4).Selected = True
            form.ListView1.Items(2).Selected = True
            Assert.Equal(Row3, form.Text13.Text)
            ' After every row is deselected, Text13 still holds Row3, so clearing the selection
            ' leaves the copied text in place.
            form.ListView1.Items(4).Selected = False
            form.ListView1.Items(2).Selected = False
            Assert.Equal(0, form.ListView1.SelectedItems.Count)
            Assert.Equal(Row3, form.Text13.Text)
        End Using
    End Sub

    <Fact>
    Public Sub StartOpensForm1AndEndeEndsTheProgram()
        ' Runs the built program under mono, with its path in quotes so that a space in the path
        ' stays one argument.
        Dim start As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Listview.exe") & """") With {.UseShellExecute = False}
        ' MONO_IOMAP=all has Mono match file paths regardless of case and separator style.
        start.EnvironmentVariables("MONO_IOMAP") = "all"
        ' Windows of this test process that Mono has not yet taken off the display are passed over.
        Dim before As String() = Xdotool("search --name ^Ende$")
        Using program As Process = Process.Start(start)
            Dim ende As String = Nothing
            ' Polls up to 120 times at 500 ms, so the program has about a minute to show its Ende
            ' window.
            For tries As Integer = 1 To 120
                ' Except(before) drops the windows that were listed before the program started.
                ende = Xdotool("search --onlyvisible --name ^Ende$").Except(before).FirstOrDefault()
                If ende IsNot Nothing Then Exit For
                Threading.Thread.Sleep(500)
            Next
            Assert.NotNull(ende)
            Xdotool("mousemove --window " & ende & " 10 10 click 1")
            ' WaitForExit returns False if the program has not ended within 60 seconds.
            Assert.True(program.WaitForExit(60000))
            Assert.Equal(0, program.ExitCode)
        End Using
    End Sub

    <Fact>
    Public Sub CodeShowsListviewRtfFromCurdirInForm2()
        Assert.True(File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "listview.rtf")))
        WriteListing("Public Class Probe" & vbLf & "' Überschrift" & vbLf & "End Class")
        Using form As New Form1()
            form.Show()
            ' Set after Show and before the click, so Form2 reads listview.rtf from the test's
            ' folder.
            curdir = folder
            form.CodeErscheinung.PerformClick()
            ' The My.Forms default instance is the Form2 that the click showed.
            Dim code As Form2 = Global.Listview.My.MyProject.Forms.Form2
            Assert.True(code.Visible)
            Assert.Equal("Code", code.Text)
            Assert.Equal(1280, code.Location.X)
            Assert.Equal("Public Class Probe" & vbLf & "' Überschrift" & vbLf & "End Class", code.RichTextBox2.Text)
            code.Close()
        End Using
    End Sub

    <Fact>
    Public Sub LeavingForm2ResetsWahlClosesItAndCodeReadsTheFileAnew()
        WriteListing("erste Fassung")
        Using form As New Form1()
            form.Show()
            curdir = folder
            form.CodeErscheinung.PerformClick()
            Dim code As Form2 = Global.Listview.My.MyProject.Forms.Form2
            ' The X focus moves to Form2, then back to Form1, as a click on each would move it.
            Xdotool("windowfocus --sync " & code.Handle.ToString())
            ' wahl is set while Form2 holds the focus, so the check below shows that the switch
            ' back to Form1 resets it to 0.
            wahl = 3
            Xdotool("windowfocus --sync " & form.Handle.ToString())
            ' Pumps messages for about one second so the focus-change handlers can run before the
            ' asserts.
            For i As Integer = 1 To 20
                Application.DoEvents()
                Threading.Thread.Sleep(50)
            Next
            Assert.False(code.Visible)
            Assert.True(code.IsDisposed)
            Assert.Equal(0, wahl)

            WriteListing("zweite Fassung")
            form.CodeErscheinung.PerformClick()
            ' The earlier instance is disposed, so My.Forms gives a new Form2, and "zweite
            ' Fassung" shows the file was read again.
            code = Global.Listview.My.MyProject.Forms.Form2
            Assert.True(code.Visible)
            Assert.Equal("zweite Fassung", code.RichTextBox2.Text)
            code.Close()
        End Using
    End Sub

    Private Sub WriteListing(text As String)
        ' CreateDirectory does nothing if the folder already exists, and WriteAllText replaces any
        ' earlier listing.
        Directory.CreateDirectory(folder)
        File.WriteAllText(Path.Combine(folder, "listview.rtf"), text)
    End Sub

    ''' <summary>
    ''' xUnit builds a new instance for each test and disposes it afterwards, so each test's folder
    ''' is removed with all its contents.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If Directory.Exists(folder) Then Directory.Delete(folder, True)
    End Sub

    ' Runs xdotool on the test's display and returns the lines it prints.
    Private Shared Function Xdotool(arguments As String) As String()
        Dim start As New ProcessStartInfo("xdotool", arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using tool As Process = Process.Start(start)
            ' Output is read to the end before WaitForExit, so a full pipe cannot block the tool.
            Dim output As String = tool.StandardOutput.ReadToEnd()
            tool.WaitForExit()
            ' Empty lines are dropped, so a search with no match returns an empty array.
            Return output.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        End Using
    End Function

End Class
