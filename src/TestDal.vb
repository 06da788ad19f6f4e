Imports System.Data.OleDb
Imports System.IO
Public Class TestDal
    Private _OleDbCommand As OleDbCommand
    ''' <summary>
    ''' Each method replaces these rather than reusing values from an earlier call, so they only
    ''' mean something inside the method that is running.
    ''' </summary>
    Private objOleDbConnection As OleDbConnection
    Private objOleDbCommand As OleDbCommand
    Private objOleDbDataAdapter As OleDbDataAdapter

    ''' <summary>
    ''' This is read from the DatabasePath1 app setting when the instance is built. Every method
    ''' opens its own connection with it and closes that connection in Finally.
    ''' </summary>
    Private connStr As String = System.Configuration.ConfigurationSettings.AppSettings("DatabasePath1").ToString
    Private ds As DataSet
    Private dt As DataTable

    ''' <summary>
    ''' The insert gives no column list, so the values fill TestPassword's columns in table order:
    ''' password, then hint. The result is True once the insert runs and False on any exception.
    ''' </summary>
    Public Function InsertPassword(ByVal Password As String, ByVal HintPassword As String) As Boolean
        Try
            objOleDbCommand = New OleDbCommand
            objOleDbConnection = New OleDbConnection(connStr)
            objOleDbConnection.Open()
            objOleDbCommand.CommandText = "Insert into TestPassword values (@Password, @HintPassword)"
            objOleDbCommand.Connection = objOleDbConnection
            ' OLE DB binds parameters by position, not by name, so the AddWithValue calls must
            ' stay in the same order as the placeholders in the SQL text.
            objOleDbCommand.Parameters.AddWithValue("@Password", Password)
            objOleDbCommand.Parameters.AddWithValue("@HintPassword", HintPassword)
            objOleDbCommand.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        Finally
            objOleDbConnection.Close()
            objOleDbConnection.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Rewrites the name and question count of the master row with objTestMaster.TestID. It returns
    ''' the number of affected rows, which is 0 when no row matches or on error; detail rows are
    ''' handled by Update_Detail.
    ''' </summary>
    Public Function Update(ByVal objTestMaster As Test_Master, ByVal objTestDetails As List(Of Test_Details)) As Integer
        Dim ret As Integer = 0
        Try
            objOleDbCommand = New OleDbCommand
            objOleDbConnection = New OleDbConnection(connStr)
            objOleDbConnection.Open()
            objOleDbCommand.CommandText = "Update Test_Master set TestName =@TestName,TotalQuestion =@TotalQuestion where TestID =@TestID"
            objOleDbCommand.Connection = objOleDbConnection
            ' These names differ in case from the SQL, which has no effect because binding goes by
            ' position: TestName, then TotalQuestion, then TestID.
            objOleDbCommand.Parameters.AddWithValue("@Testname", objTestMaster.TestName)
            objOleDbCommand.Parameters.AddWithValue("@totalquestion", objTestMaster.TotalQuestion)
            objOleDbCommand.Parameters.AddWithValue("@TestID", objTestMaster.TestID)
            ret = objOleDbCommand.ExecuteNonQuery()
            Return ret
        Catch ex As Exception
            Return ret
        Finally
            objOleDbConnection.Close()
            objOleDbConnection.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Updates each detail row keyed by the master's TestID and the detail's QuestionNumber, using
    ''' one connection throughout. ret is overwritten on each pass, so for three details where only
    ''' the last one matches, the result is 1. An empty list gives 0.
    ''' </summary>
    Public Function Update_Detail(ByVal objTestMaster As Test_Master, ByVal objTestDetails As List(Of Test_Details)) As Integer
        Dim ret As Integer = 0
        Try
            objOleDbCommand = New OleDbCommand
            objOleDbConnection = New OleDbConnection(connStr)
            objOleDbConnection.Open()
            For Each objTestDetail As Test_Details In objTestDetails
                objOleDbCommand.Connection = objOleDbConnection
                objOleDbCommand.CommandText = "Update Test_Details set WordName =@WordName,[Image] =@Image where ((TestID =@TestID) and (QuestionNumber =@QuestionNumber))"
                ' The command is reused across passes, so the previous detail's parameters must be
                ' cleared. Otherwise the new ones would be appended after them and bound out of
                ' position.
                objOleDbCommand.Parameters.Clear()
                objOleDbCommand.Parameters.AddWithValue("@WordName", objTestDetail.WordName)
                objOleDbCommand.Parameters.AddWithValue("@Image", objTestDetail.ImageName)
                objOleDbCommand.Parameters.AddWithValue("@TestID", objTestMaster.TestID)
                objOleDbCommand.Parameters.AddWithValue("@QuestionNumber", objTestDetail.QuestionNumber)
                ret = objOleDbCommand.ExecuteNonQuery()
                ' Copies the detail's source image into the Images folder under the start-up
                ' folder, whatever the update returned. File.Copy without overwrite throws when
                ' that name already exists, and the empty Catch then keeps the old file and moves
                ' on to the next detail.
                Try
                    If File.Exists(objTestDetail.path) Then
                        File.Copy(objTestDetail.path, Application.StartupPath & "\Images\" & objTestDetail.ImageName)
                    End If
                Catch ex As Exception

                End Try
            Next
            Return ret
        Catch ex As Exception
            Return ret
        Finally
            objOleDbConnection.Close()
            objOleDbConnection.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' The insert sits inside the loop and returns on its first pass. A non-empty list therefore
    ''' adds exactly one master row and returns its count, while an empty list inserts nothing and
    ''' returns 0, which makes TestBal skip the details.
    ''' </summary>
    Public Function Insert_Master(ByVal objTestMaster As Test_Master, ByVal objTestDetails As List(Of Test_Details)) As Integer
        Dim ret As Integer = 0
        Try
            objOleDbCommand = New OleDbCommand
            objOleDbConnection = New OleDbConnection(connStr)
            objOleDbConnection.Open()
            For Each objTestDetail As Test_Details In objTestDetails
                objOleDbCommand.CommandText = "insert into Test_master(TestName,TotalQuestion) values(@testname,@totalquestion)"
                objOleDbCommand.Connection = objOleDbConnection
                objOleDbCommand.Parameters.AddWithValue("@testname", objTestMaster.TestName)
                objOleDbCommand.Parameters.AddWithValue("@totalquestion", objTestMaster.TotalQuestion)
                ret = objOleDbCommand.ExecuteNonQuery()
                Return ret
            Next
            Return ret
        Catch ex As Exception
            Return ret
        Finally
            objOleDbConnection.Close()
            objOleDbConnection.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Must run after Insert_Master. It takes the largest TestID in Test_Master as the id of the
    ''' test just added, stores it on objTestMaster, then inserts one Test_Details row per detail on
    ''' the same connection.
    ''' </summary>
    Public Function Insert_Detail(ByVal objTestMaster As Test_Master, ByVal objTestDetails As List(Of Test_Details)) As Integer
        Dim ret As Integer = 0
        Try
            ds = New DataSet
            objOleDbCommand = New OleDbCommand
            objOleDbCommand.CommandText = "select max(TestID) from Test_Master"
            objOleDbConnection = New OleDbConnection(connStr)
            objOleDbCommand.Connection = objOleDbConnection
            objOleDbConnection.Open()
            objOleDbDataAdapter = New OleDbDataAdapter
            objOleDbDataAdapter.SelectCommand = objOleDbCommand
            objOleDbDataAdapter.Fill(ds, "test_master")

            If ds.Tables(0).Rows.Count >= 1 Then
                objTestMaster.TestID = Convert.ToInt32(ds.Tables(0).Rows(0).Item(0))
            Else
                objTestMaster.TestID = 1
            End If
            For Each objTestDetail As Test_Details In objTestDetails
                ' A new command for each detail keeps parameters from the last pass from piling
                ' up, which Update_Detail handles with Parameters.Clear instead.
                objOleDbCommand = New OleDbCommand
                objOleDbCommand.CommandText = "insert into Test_Details(testID,QuestionNumber,[Image],WordName)values(@TESTID,@QuestionNumber,@Image,@WordName)"
                objOleDbCommand.Connection = objOleDbConnection
                objOleDbCommand.Parameters.AddWithValue("@TestID", objTestMaster.TestID)
                objOleDbCommand.Parameters.AddWithValue("@QuestionNumber", objTestDetail.QuestionNumber)
                objOleDbCommand.Parameters.AddWithValue("@Image", objTestDetail.ImageName)
                objOleDbCommand.Parameters.AddWithValue("@WordName", objTestDetail.WordName)
                ' ret keeps only the last insert's count, so two successful details give 1. A
                ' failure partway through returns the count from the last insert that succeeded,
                ' and the rows inserted before it stay in the table.
                ret = objOleDbCommand.ExecuteNonQuery()
                ' This is the same image copy as in Update_Detail, and a destination that already
                ' exists is skipped here too.
                If File.Exists(objTestDetail.path) Then
                    Try
                        File.Copy(objTestDetail.path, Application.StartupPath & "\Images\" & objTestDetail.ImageName)
                    Catch ex As Exception

                    End Try
                End If
            Next
            Return ret
        Catch ex As Exception
            Return ret
        Finally
            objOleDbConnection.Close()
            objOleDbConnection.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Returns every Test_Master row in a table named test_master. On error it returns the DataSet
    ''' without raising, possibly with no tables, so callers should check Tables.Count before
    ''' reading Tables(0).
    ''' </summary>
    Public Function GetTestMasters() As DataSet
        ds = New DataSet
        Try
            objOleDbCommand = New OleDbCommand
            objOleDbCommand.CommandText = "Select * from Test_Master"
            objOleDbConnection = New OleDbConnection(connStr)
            objOleDbCommand.Connection = objOleDbConnection
            objOleDbConnection.Open()
            objOleDbDataAdapter = New OleDbDataAdapter
            objOleDbDataAdapter.SelectCommand = objOleDbCommand
            objOleDbDataAdapter.Fill(ds, "test_master")
            Return ds
        Catch ex As Exception
            Return ds
        Finally
            objOleDbConnection.Close()
            objOleDbConnection.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Returns one test's detail rows in a table named test_details. Like GetTestMasters, it does
    ''' not raise on error; it returns the DataSet as far as it was filled.
    ''' </summary>
    Public Function GetTestDetails(ByVal TestID As Integer) As DataSet
        ds = New DataSet
        Try
            objOleDbCommand = New OleDbCommand
            objOleDbCommand.CommandText = "select * from Test_Details Where TESTID = @TestID"
            objOleDbCommand.Parameters.AddWithValue("@testID", TestID)
            objOleDbConnection = New OleDbConnection(connStr)
            objOleDbCommand.Connection = objOleDbConnection
            objOleDbConnection.Open()
            objOleDbDataAdapter = New OleDbDataAdapter
            objOleDbDataAdapter.SelectCommand = objOleDbCommand
            objOleDbDataAdapter.Fill(ds, "test_details")
            Return ds
        Catch ex As Exception
            Return ds
        Finally
            objOleDbConnection.Close()
            objOleDbConnection.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Unlike GetTestMasters, this rethrows, so TestBal.GetTestPassword returns Nothing on failure.
    ''' On success, the first table holds all TestPassword rows.
    ''' </summary>
    Public Function GetTestPassword() As DataTable
        ds = New DataSet
        Try
            objOleDbCommand = New OleDbCommand
            objOleDbCommand.CommandText = "select * from TestPassword"
            objOleDbConnection = New OleDbConnection(connStr)
            objOleDbCommand.Connection = objOleDbConnection
            objOleDbConnection.Open()
            objOleDbDataAdapter = New OleDbDataAdapter
            objOleDbDataAdapter.SelectCommand = objOleDbCommand
            objOleDbDataAdapter.Fill(ds, "TestPassword")
            Return ds.Tables(0)
        Catch ex As Exception
            Throw
        Finally
            objOleDbConnection.Close()
            objOleDbConnection.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Deletes the master row and then its details on one open connection, with no transaction. A
    ''' failure in the second delete returns False after the master row is already gone. True means
    ''' both statements ran, even if they matched no rows.
    ''' </summary>
    Public Function DeleteTest(ByVal TestID As Integer) As Boolean
        Try
            objOleDbCommand = New OleDbCommand
            objOleDbCommand.CommandText = "Delete from test_Master where TestID = @TestID"
            objOleDbCommand.Parameters.AddWithValue("@TestID", TestID)
            objOleDbConnection = New OleDbConnection(connStr)
            objOleDbCommand.Connection = objOleDbConnection
            objOleDbConnection.Open()
            objOleDbCommand.ExecuteNonQuery()
            objOleDbCommand = New OleDbCommand
            objOleDbCommand.CommandText = "Delete from Test_Details where TESTID = @TestID"
            objOleDbCommand.Parameters.AddWithValue("@TestID", TestID)
            objOleDbCommand.Connection = objOleDbConnection
            objOleDbCommand.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        Finally
            objOleDbConnection.Close()
        End Try
    End Function
    ''' <summary>
    ''' A TestID of 0 selects the details of every test, and any other value selects only that
    ''' test's rows. Errors are rethrown, so TestBal.GetTestQuesations returns Nothing for them.
    ''' </summary>
    Public Function GetTestQuesations(ByVal TestID As Integer) As DataTable
        ds = New DataSet
        Try
            objOleDbCommand = New OleDbCommand
            If TestID = 0 Then
                objOleDbCommand.CommandText = "select * from Test_Details "
            Else
                objOleDbCommand.CommandText = "select * from Test_Details Where TESTID = @TestID"
                objOleDbCommand.Parameters.AddWithValue("@TestID", TestID)
            End If

            objOleDbConnection = New OleDbConnection(connStr)
            objOleDbCommand.Connection = objOleDbConnection
            objOleDbConnection.Open()
            objOleDbDataAdapter = New OleDbDataAdapter
            objOleDbDataAdapter.SelectCommand = objOleDbCommand
            objOleDbDataAdapter.Fill(ds, "test_details")
            Return ds.Tables(0)
        Catch ex As Exception
            Throw
        Finally
            objOleDbConnection.Close()
            objOleDbConnection.Dispose()
        End Try
    End Function
End Class
