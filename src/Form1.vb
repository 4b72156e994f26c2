' A notes window keeps its entries in table Datensatz1 of a Jet OLE DB database at a fixed path,
' and each handler opens its own connection to it. Form1_Load lists every title in eintragauswahl
' and sets today's date. Picking a title loads that row into the edit fields and tints the
' description by priority. Buttons 2, 4 and 6 insert, update or delete by title, then clear the
' list and call Form1_Load again to rebuild it. Menu items clear or print the description, and the
' fields smallFont and SF let the font-size items build on each other's result.
Imports System.Data.OleDb
Public Class Form1

    ''' <summary>
    ''' smallFont holds the last font built by the size menu items, and SF holds its size in points,
    ''' shared by Größer and Kleiner.
    ''' </summary>
    Private smallFont As Font
    Private SF As Single

    ''' <summary>
    ''' TopMost follows the checkbox, so a checked box keeps the window above other windows.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            TopMost = True
        End If

        If CheckBox1.Checked = False Then
            TopMost = False
        End If

    End Sub

    ''' <summary>
    ''' This handler only appends titles, so the save, edit and delete handlers clear
    ''' eintragauswahl.Items before calling it, or each reload would list every title twice.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim zugang As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\Temp\Brain.mdb")
        Dim befehl As OleDbCommand = New OleDbCommand("select ID, Beschreibung, Bezeichnung, Datum from Datensatz1 WHERE Bezeichnung", zugang)
        Dim Adapter As OleDbDataAdapter = New OleDbDataAdapter(befehl)
        Dim tabelle As DataTable = New DataTable
        ' Fill opens and closes the connection on its own, which is why zugang is never opened
        ' here.
        Adapter.Fill(tabelle)




        For Each Datarow As DataRow In tabelle.Rows
            ' Only the title goes into the list; ListBox1_SelectedIndexChanged later uses the
            ' chosen title to fetch the other columns.
            eintragauswahl.Items.Add(Datarow("Bezeichnung").ToString())

        Next

        ' An empty table leaves the list empty.
        If eintragauswahl.Items.Count > 0 Then eintragauswahl.Text = eintragauswahl.Items.Item(0)

        ' The date field defaults to today, and Button2 stores datum.Text as the note's Datum.
        datum.Text = System.DateTime.Today


    End Sub

    ''' <summary>
    ''' Button2 saves the four typed fields as a new row, then empties the inputs and rebuilds the
    ''' title list.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click


        'Check
        If bezeichnung.Text = "" Then
            ' With an empty Bezeichnung nothing is written and the typed fields stay.
            MessageBox.Show("Bitte eine Bezeichnung eingeben")
            Exit Sub
        Else




            'SQLCMD   jetzt einfügen

            Using zugang As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\Temp\Brain.mdb")

                zugang.Open()

                'Zwingende Variable
                Dim query As String = "INSERT INTO [Datensatz1] (Bezeichnung, Beschreibung, P, Datum) VALUES (?, ?, ?, ?)"


                Using cmd As New OleDbCommand(query, zugang)
                    cmd.Parameters.AddWithValue("@Bezeichnung", bezeichnung.Text)
                    cmd.Parameters.AddWithValue("@Beschreibung", beschreibung.Text)
                    cmd.Parameters.AddWithValue("@P", P.Text)
                    cmd.Parameters.AddWithValue("@Datum", datum.Text)
                    cmd.ExecuteNonQuery()
                    MessageBox.Show("Notiz wurde gespeichert")
                End Using
            End Using

        End If



        'Felder leeren
        bezeichnung.Text = ""
        beschreibung.Text = ""
        ' The list is cleared first because Form1_Load only adds items.
        eintragauswahl.Items.Clear()
        P.Text = ""

        'neuladen
        Form1_Load(sender, e)


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)

    End Sub


    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles auswahl.SelectedIndexChanged

    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Button4 overwrites title, priority and description of every row whose title equals the one
    ''' selected in eintragauswahl, while Datum keeps its stored value.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click


        Using zugang As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\Temp\Brain.mdb")

            zugang.Open()

            Dim query As String = "UPDATE Datensatz1 set Bezeichnung=?,P=?,Beschreibung=? WHERE Bezeichnung =?"

            Using cmd As New OleDbCommand(query, zugang)
                cmd.Parameters.AddWithValue("@Bezeichnung", bezeichnung.Text)
                cmd.Parameters.AddWithValue("@P", P.Text)
                cmd.Parameters.AddWithValue("@Beschreibung", beschreibung.Text)
                ' Jet binds the ? markers by position and ignores the names, so this order must
                ' match the SET list followed by the WHERE value, the selected title.
                cmd.Parameters.AddWithValue("@Auswahl", eintragauswahl.Text)
                cmd.ExecuteNonQuery()

                MessageBox.Show("Noitz wurde bearbeitet")
            End Using
        End Using


        'Felder leeren

        beschreibung.Text = ""
        bezeichnung.Text = ""

        ' Unlike the save handler, this one leaves P unchanged before the reload.
        eintragauswahl.Items.Clear()

        'neuladen
        Form1_Load(sender, e)


    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Button6 asks for confirmation and then runs the delete statement keyed on the selected
    ''' title.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click


        'Access Klassen initialisieren
        Dim accessConnection As New OleDbConnection
        Dim accessCommand As New OleDbCommand

        'Verbindung herstellen
        accessConnection.ConnectionString =
            "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\Temp\Brain.mdb"
        'Connection übergeben
        accessCommand.Connection = accessConnection

        'CommandText festlegen
        accessCommand.CommandText =
            "DELETE ID, Beschreibung, Bezeichnung, Datum, P from Datensatz1 WHERE Bezeichnung =?"
        accessCommand.Parameters.AddWithValue("@Bezeichnung", eintragauswahl.Text)

        Try

            ' Only the Yes answer opens the connection and runs the command; after either answer,
            ' the code goes on to reload the list.
            Select Case MessageBox.Show("Achtung! Die Noitz wird gelöscht", "!!! ACHTUNG !!!", MessageBoxButtons.YesNo)
                Case Windows.Forms.DialogResult.Yes
                    accessConnection.Open()

                    'Reader ausführen
                    Dim accessReader As OleDbDataReader
                    accessReader = accessCommand.ExecuteReader()

                    'abfragen
                    accessReader.Read()

                    'Daten in Textboxen schreiben
                    eintragauswahl.Text = accessReader("Bezeichnung")

                    accessConnection.Close()
                    'Nein geklickt
                Case Windows.Forms.DialogResult.No
                    MessageBox.Show("Mitarbeiterdatensatz wurde nicht gelöscht")
            End Select

        Catch ex As Exception

            ' Any exception raised in the Yes branch is caught here and shows the deleted message.
            MessageBox.Show("Noitz gelöscht")

        Finally
            ' Finally closes the connection on every path, and calling Close on a connection that
            ' was never opened does not throw.
            accessConnection.Close()
        End Try


        'Listbox neu laden

        eintragauswahl.Items.Clear()

        'neuladen
        Form1_Load(sender, e)


    End Sub

    Private Sub Button5_Click_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub RichTextBox1_TextChanged(sender As Object, e As EventArgs) Handles beschreibung.TextChanged

    End Sub

    ''' <summary>
    ''' Only the description is emptied, while the title, priority and date fields keep their
    ''' values.
    ''' </summary>
    Private Sub LeerenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LeerenToolStripMenuItem.Click
        beschreibung.Text = ""
    End Sub


    ''' <summary>
    ''' The dialog edits the same settings object as PrintDocument1, and after OK the chosen printer
    ''' is copied back and Print raises PrintPage.
    ''' </summary>
    Private Sub DruckenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DruckenToolStripMenuItem.Click


        ' Wir setzen das PrintDocument verfügbar        
        Me.PrintDialog1.Document = Me.PrintDocument1

        ' Ausgewählten Drucker übernehmen
        Me.PrintDialog1.PrinterSettings = Me.PrintDocument1.PrinterSettings
        Me.PrintDialog1.AllowSomePages = True

        ' Wenn Drucken gedrückt wurde dann drucken
        If Me.PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            PrintDocument1.Print()
        End If

    End Sub


    Private Sub PrintDocument1_PrintPage(sender As Object, e As Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage


        Dim printFont As System.Drawing.Font
        printFont = New System.Drawing.Font("Arial", 12, System.Drawing.FontStyle.Regular)


        ' The whole description is drawn as one string at 10,10 in 12 pt Arial, and HasMorePages
        ' is never set, so one page is printed and text beyond it is cut off.
        e.Graphics.DrawString(beschreibung.Text, printFont, System.Drawing.Brushes.Black, 10, 10)

    End Sub


    Private Sub GrößerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GrößerToolStripMenuItem.Click

        ' The new font takes the form's font family rather than the description's current font,
        ' and the size grows by 5 from SF.
        smallFont = New Font(Me.Font.Name, SF + 5)


        'SF = Schriftgröße variable festlegen. (für den Toolstrip)
        SF = smallFont.Size

        beschreibung.Font = smallFont


    End Sub

    ''' <summary>
    ''' SF starts at 0, so Größer first gives 5 pt and adds 5 on each click (5, 10, 15). Font sizes
    ''' must be above 0, so Kleiner does nothing until SF is over 1.
    ''' </summary>
    Private Sub KleinerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KleinerToolStripMenuItem.Click

        ' Starting from 5, successive clicks give 4, 3, 2 and 1, and at 1 this check fails, so 1
        ' pt is the smallest size reached.
        If SF > 1 Then
            'Auswahl als kleiner setzen und in Font übertragen (Liste)
            smallFont = New Font(Me.Font.Name, SF - 1)

            'SF = Schriftgröße variable festlegen. (für den Toolstrip)
            SF = smallFont.Size

            beschreibung.Font = smallFont
        End If


    End Sub

    ''' <summary>
    ''' Choosing a title queries the rows with that title and copies only the first match into the
    ''' edit fields.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles eintragauswahl.SelectedIndexChanged
        'Access Klassen initialisieren
        Dim accessConnection As New OleDbConnection
        Dim accessCommand As New OleDbCommand

        'Verbindung herstellen
        accessConnection.ConnectionString =
            "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\Temp\Brain.mdb"

        'Connection übergeben
        accessCommand.Connection = accessConnection

        'CommandText festlegen
        accessCommand.CommandText =
            "select ID, Beschreibung, Bezeichnung, Datum, P from Datensatz1 WHERE Bezeichnung =?"
        accessCommand.Parameters.AddWithValue("@Bezeichnung", eintragauswahl.Text)

        Try
            accessConnection.Open()

            'Reader ausführen
            Dim accessReader As OleDbDataReader
            ' If no row matches, Read returns False and the field access below throws, which the
            ' empty Catch swallows, so the fields keep their old values.
            accessReader = accessCommand.ExecuteReader()
            'abfragen
            accessReader.Read()

            'Daten in Textboxen schreiben
            beschreibung.Text = accessReader("Beschreibung")
            P.Text = accessReader("P")
            bezeichnung.Text = accessReader("Bezeichnung")
            datum.Text = accessReader("Datum")

            accessConnection.Close()

            'Prioritätskriterien
            If P.Text = "Finish" Then
                beschreibung.BackColor = System.Drawing.Color.LightSeaGreen
            End If
            If P.Text = "High" Then
                beschreibung.BackColor = System.Drawing.Color.LightCoral
            End If
            If P.Text = "Open" Then
                beschreibung.BackColor = System.Drawing.Color.White
            End If
            If P.Text = "Medium" Then
                beschreibung.BackColor = System.Drawing.Color.LightYellow
            End If
            If P.Text = "Low" Then
                beschreibung.BackColor = System.Drawing.Color.LightSteelBlue
            End If

        Catch ex As Exception


        Finally
            ' Finally closes the connection even when reading throws before the close in the Try
            ' block.
            accessConnection.Close()
        End Try


    End Sub

End Class
