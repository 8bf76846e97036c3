' Codeausschnitt im Textbereich anzeigen
' Zeigt im Hintergrund das Formular
Public Class Form2
    ' Startposition setzen
    ' Textfeld mit Name sowie Überschriftenzeile füllen
    'Entscheiden welches Document in Form 2 Darstellung angezeigt werden soll
    'anfang

    Private Sub Form2_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(1280, 0)


        Me.Text = "Code"

        RichTextBox1.Visible = False
        ' The file is assigned to Text, not Rtf, so the raw file characters are kept and the
        ' offsets below count them. A missing file raises an exception here.
        RichTextBox1.Text = System.IO.File.ReadAllText(curdir + "\listview.rtf", System.Text.Encoding.UTF8)
        'Abgefragte Codestellen in RichTextBox2 schreiben
        Select Case wahl
            Case 0
                RichTextBox2.Text = RichTextBox1.Text
            Case 1
                ' Mid is 1-based, so 621 with length 182 takes characters 621 to 802. Editing
                ' listview.rtf shifts every offset.
                RichTextBox2.Text = Mid(RichTextBox1.Text, 621, 182) & Mid(RichTextBox1.Text, 980, 432)
            Case 2
                RichTextBox2.Text = Mid(RichTextBox1.Text, 794, 185) & Mid(RichTextBox1.Text, 980, 432)
            Case 3
                RichTextBox2.Text = Mid(RichTextBox1.Text, 1123, 330)
            Case 4
                RichTextBox2.Text = Mid(RichTextBox1.Text, 1453, 330)
        End Select
    End Sub
    'ende

    ' Bei verlassen des Focus Startmodus schreiben
    'Colse beendet Form2 und stellt Me.Location auf Form1 zurück
    ' anfang

    Private Sub richTextBox2_LostFocus(sender As Object, e As System.EventArgs) Handles RichTextBox2.LostFocus
        ' This resets the choice so the next opening shows the whole file.
        wahl = 0
        ' Under Mono, closing sends LostFocus to this box again; detached, the handler runs once.
        RemoveHandler RichTextBox2.LostFocus, AddressOf richTextBox2_LostFocus
        Me.Close()
    End Sub
    'ende
End Class
