Imports System.IO
Imports System.Xml.Linq
Imports Npgsql

''' <summary>
''' The site's database, through the connection string in src/Web.config: what the tests set there and check.
''' </summary>
Public Module Db
    ''' <summary>The web application's root, src/.</summary>
    Public ReadOnly WebRoot As String = FindWebRoot(AppContext.BaseDirectory)

    Private ReadOnly ConnectionString As String =
        XDocument.Load(Path.Combine(WebRoot, "Web.config")).Descendants("add").First(Function(e) e.@name = "Laundry").@connectionString

    Private Function FindWebRoot(ByVal folder As String) As String
        Return If(File.Exists(Path.Combine(folder, "src", "Web.config")), Path.Combine(folder, "src"), FindWebRoot(Path.GetDirectoryName(folder.TrimEnd("/"c))))
    End Function

    ''' <summary>Removes every request, so that a test starts from the seed data alone.</summary>
    Public Sub Reset()
        Execute("DELETE FROM LL_UNIFORM_REQUEST_DTL; DELETE FROM LL_UNIFORM_REQUEST_HDR")
    End Sub

    Public Sub Execute(ByVal sql As String)
        Using con As New NpgsqlConnection(ConnectionString)
            con.Open()
            Call New NpgsqlCommand(sql, con).ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>The rows that sql selects, each as its columns joined by " | ".</summary>
    Public Function Rows(ByVal sql As String) As List(Of String)
        Dim result As New List(Of String)
        Using con As New NpgsqlConnection(ConnectionString)
            con.Open()
            Using reader As NpgsqlDataReader = New NpgsqlCommand(sql, con).ExecuteReader()
                While reader.Read()
                    result.Add(String.Join(" | ", Enumerable.Range(0, reader.FieldCount).Select(Function(i) Convert.ToString(reader(i)).Trim())))
                End While
            End Using
        End Using
        Return result
    End Function
End Module
