' Creates a new SQLite file in the temp folder, points the shared SqlHelper connection at it,
' loads the schema and then the example data, and deletes the file on Dispose.
Imports System.IO
Imports LORVAVEX.PROCNASA.DataAccess

''' <summary>A temporary SQLite database made from the shipped schema and example data.</summary>
Public Class TestDatabase
    Implements IDisposable

    Private ReadOnly xPath As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".db")

    Public Sub New()
        SqlHelper.CHKConnections = Nothing
        SqlHelper.ConnectionString = "Data Source=" & xPath
        ' The schema runs first so that its tables exist before the example data fills them.
        For Each xFile As String In {"Schema.sql", "ExampleData.sql"}
            SqlHelper.ExecuteNonQuery(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, xFile)))
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        File.Delete(xPath)
    End Sub

End Class
