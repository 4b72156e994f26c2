Imports System.IO
Imports System.Reflection
Imports Mono.Data.Sqlite

''' <summary>
''' Drives the real Form1 on a fresh notes database in a temporary working folder, where the
''' program finds Temp/Brain.mdb. Message boxes are answered by <see cref="Dialogs"/>.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' The two notes get rising IDs, so Einkauf lists first and Arzt second; Datum is stored as
    ''' plain text in day.month.year form.
    ''' </summary>
    Private Const TwoNotes As String = "INSERT INTO Datensatz1 (Bezeichnung, Beschreibung, P, Datum) VALUES ('Einkauf', 'Milch', 'High', '01.12.2026'), ('Arzt', 'Dienstag', 'Low', '02.12.2026')"

    ''' <summary>
    ''' Each test gets its own new random folder as the working directory, and Data Source resolves
    ''' to Temp/Brain.mdb inside it, so no test sees another's notes and the file does not exist
    ''' until Sql or the form creates it.
    ''' </summary>
    Public Sub New()
        Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    End Sub

    ''' <summary>
    ''' Moves the working directory out of the test folder; the folder and its database file are
    ''' left on disk.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = Path.GetTempPath()
    End Sub

    ''' <summary>Runs SQL on the notes file, made from the program's schema when missing.</summary>
    Private Shared Function Sql(text As String) As DataTable
        ' The check must come before Open, because opening an SQLite connection creates an empty
        ' file; the Temp folder is made first because SQLite does not create folders.
        Dim isNew As Boolean = Not File.Exists("Temp/Brain.mdb")
        Directory.CreateDirectory("Temp")
        Using connection As New SqliteConnection("Data Source=Temp/Brain.mdb")
            connection.Open()
            ' Prepending the program's schema means that whichever of Sql or the form touches the
            ' file first, the tables are the same.
            If isNew Then text = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Brain.sql")) & text
            Dim table As New DataTable
            ' For INSERT statements the loaded table has no rows; only Notes uses the result.
            table.Load(New SqliteCommand(text, connection).ExecuteReader())
            Return table
        End Using
    End Function

    ''' <summary>
    ''' Each note becomes one string in ID order, e.g. "Einkauf|Milch|High|01.12.2026", so a whole
    ''' row compares in one assert.
    ''' </summary>
    Private Shared Function Notes() As String()
        Return Sql("SELECT Bezeichnung, Beschreibung, P, Datum FROM Datensatz1 ORDER BY ID").Rows.Cast(Of DataRow)().
            Select(Function(row) String.Join("|", row.ItemArray)).ToArray()
    End Function

    Private Shared Function Titles(form As Form1) As String()
        Return form.eintragauswahl.Items.Cast(Of String)().ToArray()
    End Function

    ''' <summary>
    ''' Showing the form runs its start-up reading of the database, so any notes a test needs must
    ''' be inserted before this call.
    ''' </summary>
    Private Shared Function Started() As Form1
        Dim form As New Form1
        form.Show()
        Return form
    End Function

    <Fact>
    Public Sub StartListsTheNotesAndShowsTheFirst()
        Sql(TwoNotes)
        Using form As Form1 = Started()
            Assert.Equal({"Einkauf", "Arzt"}, Titles(form))
            Assert.Equal({"Einkauf", "Milch", "High"}, {form.bezeichnung.Text, form.beschreibung.Text, form.P.Text})
            ' At start the title, description and priority come from the first note, but the date
            ' box shows today's date rather than that note's Datum.
            Assert.Equal(Date.Today.ToShortDateString(), form.datum.Text)
        End Using
    End Sub

    <Fact>
    Public Sub StartOnANewDatabaseListsNothing()
        Using form As Form1 = Started()
            Assert.Empty(Titles(form))
            Assert.Empty(Notes())
            Assert.Equal(Date.Today.ToShortDateString(), form.datum.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SelectingANoteFillsTheFields()
        Sql(TwoNotes)
        Using form As Form1 = Started()
            ' Changing SelectedIndex raises the selection event, which fills all four fields,
            ' including the stored Datum.
            form.eintragauswahl.SelectedIndex = 1
            Assert.Equal({"Arzt", "Dienstag", "Low", "02.12.2026"}, {form.bezeichnung.Text, form.beschreibung.Text, form.P.Text, form.datum.Text})
        End Using
    End Sub

    <Fact>
    Public Sub DescriptionColourFollowsThePriority()
        ' Datum is left empty because only the colour is compared; Irgendwann is no known priority
        ' and is expected to get LightSeaGreen, the same as Finish.
        Sql("INSERT INTO Datensatz1 (Bezeichnung, Beschreibung, P, Datum) VALUES ('a', '', 'High', ''), ('b', '', 'Medium', ''), ('c', '', 'Low', ''), ('d', '', 'Open', ''), ('e', '', 'Finish', ''), ('f', '', 'Irgendwann', '')")
        Using form As Form1 = Started()
            Dim colours As New List(Of Color)
            For index As Integer = 0 To 5
                form.eintragauswahl.SelectedIndex = index
                colours.Add(form.beschreibung.BackColor)
            Next
            Assert.Equal({Color.LightCoral, Color.LightYellow, Color.LightSteelBlue, Color.White, Color.LightSeaGreen, Color.LightSeaGreen}, colours)
        End Using
    End Sub

    <Fact>
    Public Sub SpeichernSavesANewNote()
        ' The Dialogs timer runs before the click, so the modal box that PerformClick opens is
        ' answered from inside its own message loop.
        Using form As Form1 = Started(), dialogs As New Dialogs
            form.bezeichnung.Text = "Einkauf"
            form.beschreibung.Text = "Milch"
            form.P.Text = "High"
            form.datum.Text = "01.12.2026"
            form.Button2.PerformClick()
            Assert.Equal({"Notiz wurde gespeichert"}, dialogs.Messages)
            Assert.Equal({"Einkauf|Milch|High|01.12.2026"}, Notes())
            Assert.Equal({"Einkauf"}, Titles(form))
        End Using
    End Sub

    <Fact>
    Public Sub SpeichernWithoutTitleWritesNothing()
        Using form As Form1 = Started(), dialogs As New Dialogs
            form.bezeichnung.Text = ""
            form.beschreibung.Text = "Milch"
            form.Button2.PerformClick()
            ' The save is rejected, yet the description typed so far stays in its box.
            Assert.Equal({"Bitte eine Bezeichnung eingeben"}, dialogs.Messages)
            Assert.Empty(Notes())
            Assert.Equal("Milch", form.beschreibung.Text)
        End Using
    End Sub

    <Fact>
    Public Sub UpdateChangesTheSelectedNote()
        Sql(TwoNotes)
        Using form As Form1 = Started(), dialogs As New Dialogs
            form.eintragauswahl.SelectedIndex = 1
            form.bezeichnung.Text = "Zahnarzt"
            form.P.Text = "Finish"
            form.beschreibung.Text = "Mittwoch"
            form.Button4.PerformClick()
            ' The expected text must match the program's message character for character, spelling
            ' included.
            Assert.Equal({"Noitz wurde bearbeitet"}, dialogs.Messages)
            ' Datum stays 02.12.2026 because the date box, filled by the selection, was not
            ' edited; the ID order keeps the changed note second.
            Assert.Equal({"Einkauf|Milch|High|01.12.2026", "Zahnarzt|Mittwoch|Finish|02.12.2026"}, Notes())
            Assert.Equal({"Einkauf", "Zahnarzt"}, Titles(form))
        End Using
    End Sub

    <Fact>
    Public Sub LoeschenDeletesTheSelectedNoteOnYesOnly()
        Sql(TwoNotes)
        ' The answers are used in order: No and then OK for the first click, Yes and OK for the
        ' second, and Yes for the third, whose final message gets OK by default.
        Using form As Form1 = Started(), dialogs As New Dialogs(DialogResult.No, DialogResult.OK, DialogResult.Yes, DialogResult.OK, DialogResult.Yes)
            form.eintragauswahl.SelectedIndex = 1
            form.Button6.PerformClick()
            Assert.Equal(2, Notes().Length)
            Assert.Equal({"Einkauf", "Arzt"}, Titles(form))

            form.eintragauswahl.SelectedIndex = 1
            form.Button6.PerformClick()
            Assert.Equal({"Einkauf|Milch|High|01.12.2026"}, Notes())
            Assert.Equal({"Einkauf"}, Titles(form))

            ' SelectedIndex is not set here; by the asserts, the click still deletes the one
            ' remaining note.
            form.Button6.PerformClick()
            Assert.Empty(Notes())
            Assert.Empty(Titles(form))
            Assert.Equal({"Achtung! Die Noitz wird gelöscht", "Mitarbeiterdatensatz wurde nicht gelöscht",
                          "Achtung! Die Noitz wird gelöscht", "Noitz gelöscht",
                          "Achtung! Die Noitz wird gelöscht", "Noitz gelöscht"}, dialogs.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub ImmerOffenHaltenKeepsTheWindowOnTop()
        Using form As Form1 = Started()
            form.CheckBox1.Checked = True
            Assert.True(form.TopMost)
            form.CheckBox1.Checked = False
            Assert.False(form.TopMost)
        End Using
    End Sub

    <Fact>
    Public Sub LeerenClearsOnlyTheDescriptionBox()
        Sql(TwoNotes)
        Using form As Form1 = Started()
            form.LeerenToolStripMenuItem.PerformClick()
            Assert.Equal("", form.beschreibung.Text)
            Assert.Equal("Milch", Notes()(0).Split("|"c)(1))
        End Using
    End Sub

End Class

''' <summary>
''' Answers each message box that opens, in the order given (OK when none is left), and keeps the
''' texts they showed.
''' </summary>
Friend Class Dialogs
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly answers As Queue(Of DialogResult)
    ''' <summary>
    ''' A Windows Forms timer ticks on the UI thread, also while MessageBox.Show runs its modal
    ''' loop, so every 20 ms it can look for an open box.
    ''' </summary>
    Private WithEvents poll As New Timer With {.Interval = 20, .Enabled = True}

    Public Sub New(ParamArray answers() As DialogResult)
        Me.answers = New Queue(Of DialogResult)(answers)
    End Sub

    Private Sub Answer() Handles poll.Tick
        For Each box As Form In Application.OpenForms
            ' The check on DialogResult None skips a box that was already answered but has not yet
            ' closed, so no box is recorded or answered twice; the text is read from the private
            ' field msgbox_text by reflection.
            If box.GetType().Name = "MessageBoxForm" AndAlso box.DialogResult = DialogResult.None Then
                Messages.Add(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                ' Setting DialogResult on a modal form closes it and becomes the value that Show
                ' returns; only one box is handled per tick.
                box.DialogResult = If(answers.Count > 0, answers.Dequeue(), DialogResult.OK)
                Return
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' After this the timer no longer ticks, so a message box opened later would stay open.
        poll.Dispose()
    End Sub

End Class
