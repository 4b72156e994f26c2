Imports System.IO
Imports System.Reflection
Imports Mono.Data.Sqlite

''' <summary>
''' Drives the real Form1 on a fresh notes database in a temporary working folder, where the
''' program finds Temp/Brain.mdb. Message boxes are answered by <see cref="Dialogs"/>.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Public Sub New()
        Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = Path.GetTempPath()
    End Sub

    ''' <summary>Runs SQL on the notes file, made from the program's schema when missing.</summary>
    Private Shared Function Sql(text As String) As DataTable
        Dim isNew As Boolean = Not File.Exists("Temp/Brain.mdb")
        Directory.CreateDirectory("Temp")
        Using connection As New SqliteConnection("Data Source=Temp/Brain.mdb")
            connection.Open()
            If isNew Then text = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Brain.sql")) & text
            Dim table As New DataTable
            table.Load(New SqliteCommand(text, connection).ExecuteReader())
            Return table
        End Using
    End Function

    Private Shared Function Notes() As String()
        Return Sql("SELECT Bezeichnung, Beschreibung, P, Datum FROM Datensatz1 ORDER BY ID").Rows.Cast(Of DataRow)().
            Select(Function(row) String.Join("|", row.ItemArray)).ToArray()
    End Function

    Private Shared Function Started() As Form1
        Dim form As New Form1
        form.Show()
        Return form
    End Function

    <Fact>
    Public Sub StartListsTheNotesAndShowsTheFirst()
        Sql("INSERT INTO Datensatz1 (Bezeichnung, Beschreibung, P, Datum) VALUES ('Einkauf', 'Milch', 'High', '01.12.2026'), ('Arzt', 'Dienstag', 'Low', '02.12.2026')")
        Using form As Form1 = Started()
            Assert.Equal({"Einkauf", "Arzt"}, form.eintragauswahl.Items.Cast(Of String)())
            Assert.Equal("Einkauf", form.bezeichnung.Text)
            Assert.Equal("Milch", form.beschreibung.Text)
            Assert.Equal("High", form.P.Text)
            Assert.Equal(Date.Today.ToShortDateString(), form.datum.Text)
        End Using
    End Sub

End Class
