' The database, the program's Images folder and Test_Name are shared, so tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Gives each test a database of its own: DatabasePath1 in this project's App.config points at
''' |DataDirectory|, which is set here to a new folder.
''' </summary>
Public MustInherit Class FreshDatabase
    Implements IDisposable

    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
    Protected ReadOnly BAL As New callaNor.TestBal()

    Protected Sub New()
        Directory.CreateDirectory(folder)
        AppDomain.CurrentDomain.SetData("DataDirectory", folder)
    End Sub

    ''' <summary>
    ''' Saves a test as FrmAdd does, one question per word, and returns its TestID.
    ''' </summary>
    Protected Function SaveTest(ByVal testName As String, ByVal ParamArray words() As String) As Integer
        Dim master As New callaNor.Test_Master()
        master.TestName = testName
        master.TotalQuestion = words.Length
        BAL.Insert(master, Questions(words))
        Return master.TestID
    End Function

    Protected Shared Function Questions(ByVal ParamArray words() As String) As List(Of callaNor.Test_Details)
        Return words.Select(Function(word, index) New callaNor.Test_Details() With {.QuestionNumber = index + 1, .WordName = word, .ImageName = word & ".png"}).ToList()
    End Function

    Protected Shared Function Words(ByVal questions As DataTable) As String()
        Return questions.Rows.Cast(Of DataRow)().Select(Function(row) row("WordName").ToString()).ToArray()
    End Function

    ''' <summary>
    ''' Runs SQL on this test's database past the program, to break it as a damaged file would.
    ''' </summary>
    Protected Sub RunOnDatabase(ByVal sql As String)
        Using database As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Path.Combine(folder, "callaNor.mdb")), command As New Mono.Data.Sqlite.SqliteCommand(sql, database)
            database.Open()
            command.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Points the program at a folder that does not exist, so that no database can be opened.
    ''' </summary>
    Protected Sub LoseDatabase()
        AppDomain.CurrentDomain.SetData("DataDirectory", Path.Combine(folder, "missing"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
            form.Close()
        Next
        Directory.Delete(folder, True)
    End Sub
End Class
