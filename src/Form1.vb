Public Class Form1
    Private dateiauswahl As String
    Private modus As String
    Private scheck1 As String
    Private scheck2 As String
    Private scheck3 As String
    Private scheck4 As String
    Private nu As Byte
    Private nu1 As Byte

    ' zeigt das Objekt Listview1 mit View-Eigenschaft (
    ' Inhalt Spaltenüberschriften setzt, benennt und sichtbar macht
    ' steuert Form1 Position
    'Laedt Tabellendaten in Listview
    ' anfang

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' StartPosition is Manual in the designer, so this location is used. Form2 opens at x
        ' 1280, just right of this 1275-wide form.
        Me.Location = New Point(0, 0)
        ' Form2 reads listview.rtf from this folder, so this must be set before Form2 is shown.
        curdir = My.Application.Info.DirectoryPath
        ListView1.Items.Clear()
        ListView1.Columns.Clear()
        ListView1.View = View.Details
        ListView1.FullRowSelect = True   'Wenn True dann Zeile Auswahl sonst nur Strich
        ListView1.Items.Clear()
        ' Kopfzeile definieren
        With ListView1.Columns
            ' Die Header der einzelnen Spalten anlegen
            .Add("Nr")
            ' The selection handler reads sub-items 0 to 8 and the widths below index columns 0 to
            ' 8. Adding or removing a column means changing both.
            .Add("Pnutzer")
            .Add("Art")
            .Add("Programm")
            .Add("User")
            .Add("Passwort")
            .Add("Datum")
            .Add("Lizenznummer")
            .Add("Bemerkung")
        End With
        ' Jetzt wollen wir Dummy-Daten einfügen
        For i As Integer = 1 To 10 ' 10 Einträge machen

            ' Item text is sub-item 0. Eight more sub-items follow, one per remaining column.
            Dim z As ListViewItem
            ' *** 1. Spalte ist bereits der Eintrag ***
            With ListView1.Items
                ' .Add befüllt Spalte #1
                z = .Add(CStr(i))

                ' ** Nun müssen wir die anderen Spalten ausfüllen ***
                ' keine weiteren Variablen nötig
                ' Zugriff auf Spalte #2
                z.SubItems.Add("Syvizo " & CStr(i))
                ' Zugriff auf Spalte #3
                z.SubItems.Add("Computer ")

                z.SubItems.Add("DriverBooster")
                z.SubItems.Add("Syvizo")
                z.SubItems.Add("Passwort")
                z.SubItems.Add("10.10.2022")
                z.SubItems.Add("1235U")
                z.SubItems.Add("Test")
            End With
        Next

        'Spaltenbreite anpassen
        ListView1.Columns(0).Width = 30
        ' The widths add up to 720 pixels, which fits inside the 744-pixel ListView.
        ListView1.Columns(1).Width = 50
        ListView1.Columns(2).Width = 70
        ListView1.Columns(3).Width = 100
        ListView1.Columns(4).Width = 100
        ListView1.Columns(5).Width = 100
        ListView1.Columns(6).Width = 70
        ListView1.Columns(7).Width = 100
        ListView1.Columns(8).Width = 100

    End Sub
    '   ende

    ' Beim Klicken auf Button Selected-Element oder Element anklicken
    ' übermittelt gewählte Tabellenzeile über Property Text an Textfeld

    'ReadOnly Selected Item List View - Sub-Item Read / Nur Lesen Vom Ausgewähltes Element Listen-Ansicht - Unter-Artikel Lesen
    'Ein oder mehrere ausgewählte Elemente in Listview1 werden '(falls vorhanden) als Schleife abgearbeitet'
    'jeweils erster Treffer als Zeiger nach oben oder unten
    ' nach Schleife Refresh zum Inhalt in Form aktualisieren

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        Dim support As String
        ' This event also fires on deselection with nothing selected. In that case Text13 keeps
        ' its old text.
        If ListView1.SelectedItems.Count > 0 Then
            support = ListView1.SelectedItems.Item(0).Text
            ' Only the first selected row is copied, for example "3,Syvizo 3,Computer
            ' ,DriverBooster,Syvizo,Passwort,10.10.2022,1235U,Test".
            Text13.Text = ListView1.SelectedItems.Item(0).SubItems.Item(0).Text + "," + ListView1.SelectedItems.Item(
          0).SubItems.Item(1).Text + "," + ListView1.SelectedItems.Item(
          0).SubItems.Item(2).Text + "," + ListView1.SelectedItems.Item(0).SubItems.Item(3).Text + "," + ListView1.SelectedItems.Item(0).SubItems.Item(4).Text + "," + ListView1.SelectedItems.Item(0).SubItems.Item(5).Text + "," + ListView1.SelectedItems.Item(0).SubItems.Item(6).Text + "," + ListView1.SelectedItems.Item(0).SubItems.Item(7).Text + "," + ListView1.SelectedItems.Item(0).SubItems.Item(8).Text
        End If

        For c As Integer = 0 To ListView1.SelectedItems.Count - 1
            support = ListView1.SelectedItems.Item(0).Text
        Next
        Refresh()

    End Sub
    'ende


    ' Beim Klicken auf Button Selected-Element
    'Ende diese Application
    '   Formular wegnehmen
    '   Objekt entladen
    '   Application-Zustand zurückstellen 
    'Beenden bedeutet nichts anderes, als dass Laufzeitobjekte aus dem Speicher entfernt werden.
    'Dadurch stoppen die Programmabläufe und der Prozess endet
    'anfang

    Private Sub Ende_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ende.Click
        End

    End Sub
    'ende

    ' Code im Textformat anzeigen
    ' Form2 anzeigen
    ' anfang
    Private Sub CodeErscheinung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CodeErscheinung.Click


        ' After Form2 has closed, the default instance is created anew, so its Load runs again and
        ' rereads the file.
        Form2.Show()

    End Sub
    'ende


End Class
