' One test a job of ../shared/JOBS.md, through Form1 as the program shows it.
Public Class JobTests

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
            Assert.Equal(Row3.Split(","c), form.ListView1.Items(2).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray())

            form.ListView1.Items(4).Selected = True
            form.ListView1.Items(2).Selected = True
            Assert.Equal(Row3, form.Text13.Text)
            form.ListView1.Items(4).Selected = False
            form.ListView1.Items(2).Selected = False
            Assert.Equal(0, form.ListView1.SelectedItems.Count)
            Assert.Equal(Row3, form.Text13.Text)
        End Using
    End Sub

End Class
