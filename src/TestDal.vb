Imports System.Data.OleDb
Imports System.IO
Public Class TestDal
    Private _OleDbCommand As OleDbCommand
    Private obvOleDbConnection As OleDbConnection
    Private obvOleDbCommand As OleDbCommand
    Private obvOleDbDataAdapter As OleDbDataAdapter

    Private connStr As String = System.Configuration.ConfigurationSettings.AppSettings("DatabasePath1").ToString
    Private ds As DataSet
    Private dt As DataTable

    Public Function InsertPassword(ByVal Password As String, ByVal HintPassword As String) As Boolean
        Try
            obvOleDbCommand = New OleDbCommand
            obvOleDbConnection = New OleDbConnection(connStr)
            obvOleDbConnection.Open()
            obvOleDbCommand.CommandText = "Insert into TestPassword values (@Password, @HintPassword)"
            obvOleDbCommand.Connection = obvOleDbConnection
            obvOleDbCommand.Parameters.AddWithValue("@Password", Password)
            obvOleDbCommand.Parameters.AddWithValue("@HintPassword", HintPassword)
            obvOleDbCommand.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        Finally
            obvOleDbConnection.Close()
            obvOleDbConnection.Dispose()
        End Try
    End Function

    Public Function Update(ByVal obvTestMaster As Test_Master, ByVal obvTestDetails As List(Of Test_Details)) As Integer
        Dim ret As Integer = 0
        Try
            obvOleDbCommand = New OleDbCommand
            obvOleDbConnection = New OleDbConnection(connStr)
            obvOleDbConnection.Open()
            obvOleDbCommand.CommandText = "Update Test_Master set TestName =@TestName,TotalQuestion =@TotalQuestion where TestID =@TestID"
            obvOleDbCommand.Connection = obvOleDbConnection
            obvOleDbCommand.Parameters.AddWithValue("@Testname", obvTestMaster.TestName)
            obvOleDbCommand.Parameters.AddWithValue("@totalquestion", obvTestMaster.TotalQuestion)
            obvOleDbCommand.Parameters.AddWithValue("@TestID", obvTestMaster.TestID)
            ret = obvOleDbCommand.ExecuteNonQuery()
            Return ret
        Catch ex As Exception
            Return ret
        Finally
            obvOleDbConnection.Close()
            obvOleDbConnection.Dispose()
        End Try
    End Function

    Public Function Update_Detail(ByVal obvTestMaster As Test_Master, ByVal obvTestDetails As List(Of Test_Details)) As Integer
        Dim ret As Integer = 0
        Try
            obvOleDbCommand = New OleDbCommand
            obvOleDbConnection = New OleDbConnection(connStr)
            obvOleDbConnection.Open()
            For Each obvTestDetail As Test_Details In obvTestDetails
                obvOleDbCommand.Connection = obvOleDbConnection
                obvOleDbCommand.CommandText = "Update Test_Details set WordName =@WordName,[Image] =@Image where ((TestID =@TestID) and (QuestionNumber =@QuestionNumber))"
                obvOleDbCommand.Parameters.Clear()
                obvOleDbCommand.Parameters.AddWithValue("@WordName", obvTestDetail.WordName)
                obvOleDbCommand.Parameters.AddWithValue("@Image", obvTestDetail.ImageName)
                obvOleDbCommand.Parameters.AddWithValue("@TestID", obvTestMaster.TestID)
                obvOleDbCommand.Parameters.AddWithValue("@QuestionNumber", obvTestDetail.QuestionNumber)
                ret = obvOleDbCommand.ExecuteNonQuery()
                Try
                    If File.Exists(obvTestDetail.path) Then
                        File.Copy(obvTestDetail.path, Application.StartupPath & "\\Images\\" & obvTestDetail.ImageName)
                    End If
                Catch ex As Exception

                End Try
            Next
            Return ret
        Catch ex As Exception
            Return ret
        Finally
            obvOleDbConnection.Close()
            obvOleDbConnection.Dispose()
        End Try
    End Function

    Public Function Insert_Master(ByVal obvTestMaster As Test_Master, ByVal obvTestDetails As List(Of Test_Details)) As Integer
        Dim ret As Integer = 0
        Try
            obvOleDbCommand = New OleDbCommand
            obvOleDbConnection = New OleDbConnection(connStr)
            obvOleDbConnection.Open()
            For Each obvTestDetail As Test_Details In obvTestDetails
                obvOleDbCommand.CommandText = "insert into Test_master(TestName,TotalQuestion) values(@testname,@totalquestion)"
                obvOleDbCommand.Connection = obvOleDbConnection
                obvOleDbCommand.Parameters.AddWithValue("@testname", obvTestMaster.TestName)
                obvOleDbCommand.Parameters.AddWithValue("@totalquestion", obvTestMaster.TotalQuestion)
                ret = obvOleDbCommand.ExecuteNonQuery()
                Return ret
            Next
            Return ret
        Catch ex As Exception
            Return ret
        Finally
            obvOleDbConnection.Close()
            obvOleDbConnection.Dispose()
        End Try
    End Function

    Public Function Insert_Detail(ByVal obvTestMaster As Test_Master, ByVal obvTestDetails As List(Of Test_Details)) As Integer
        Dim ret As Integer = 0
        Try
            ds = New DataSet
            obvOleDbCommand = New OleDbCommand
            obvOleDbCommand.CommandText = "select max(TestID) from Test_Master"
            obvOleDbConnection = New OleDbConnection(connStr)
            obvOleDbCommand.Connection = obvOleDbConnection
            obvOleDbConnection.Open()
            obvOleDbDataAdapter = New OleDbDataAdapter
            obvOleDbDataAdapter.SelectCommand = obvOleDbCommand
            obvOleDbDataAdapter.Fill(ds, "test_master")

            If ds.Tables(0).Rows.Count >= 1 Then
                obvTestMaster.TestID = Convert.ToInt32(ds.Tables(0).Rows(0).Item(0))
            Else
                obvTestMaster.TestID = 1
            End If
            For Each obvTestDetail As Test_Details In obvTestDetails
                obvOleDbCommand = New OleDbCommand
                obvOleDbCommand.CommandText = "insert into Test_Details(testID,QuestionNumber,[Image],WordName)values(@TESTID,@QuestionNumber,@Image,@WordName)"
                obvOleDbCommand.Connection = obvOleDbConnection
                obvOleDbCommand.Parameters.AddWithValue("@TestID", obvTestMaster.TestID)
                obvOleDbCommand.Parameters.AddWithValue("@QuestionNumber", obvTestDetail.QuestionNumber)
                obvOleDbCommand.Parameters.AddWithValue("@Image", obvTestDetail.ImageName)
                obvOleDbCommand.Parameters.AddWithValue("@WordName", obvTestDetail.WordName)
                ret = obvOleDbCommand.ExecuteNonQuery()
                If File.Exists(obvTestDetail.path) Then
                    Try
                        File.Copy(obvTestDetail.path, Application.StartupPath & "\\Images\\" & obvTestDetail.ImageName)
                    Catch ex As Exception

                    End Try
                End If
            Next
            Return ret
        Catch ex As Exception
            Return ret
        Finally
            obvOleDbConnection.Close()
            obvOleDbConnection.Dispose()
        End Try
    End Function

    Public Function GetTestMasters() As DataSet
        ds = New DataSet
        Try
            obvOleDbCommand = New OleDbCommand
            obvOleDbCommand.CommandText = "Select * from Test_Master"
            obvOleDbConnection = New OleDbConnection(connStr)
            obvOleDbCommand.Connection = obvOleDbConnection
            obvOleDbConnection.Open()
            obvOleDbDataAdapter = New OleDbDataAdapter
            obvOleDbDataAdapter.SelectCommand = obvOleDbCommand
            obvOleDbDataAdapter.Fill(ds, "test_master")
            Return ds
        Catch ex As Exception
            Return ds
        Finally
            obvOleDbConnection.Close()
            obvOleDbConnection.Dispose()
        End Try
    End Function

    Public Function GetobvTestDetails(ByVal TestID As Integer) As DataSet
        ds = New DataSet
        Try
            obvOleDbCommand = New OleDbCommand
            obvOleDbCommand.CommandText = "select * from Test_Details Where TESTID = @TestID"
            obvOleDbCommand.Parameters.AddWithValue("@testID", TestID)
            obvOleDbConnection = New OleDbConnection(connStr)
            obvOleDbCommand.Connection = obvOleDbConnection
            obvOleDbConnection.Open()
            obvOleDbDataAdapter = New OleDbDataAdapter
            obvOleDbDataAdapter.SelectCommand = obvOleDbCommand
            obvOleDbDataAdapter.Fill(ds, "test_details")
            Return ds
        Catch ex As Exception
            Return ds
        Finally
            obvOleDbConnection.Close()
            obvOleDbConnection.Dispose()
        End Try
    End Function

    Public Function GetTestPassword() As DataTable
        ds = New DataSet
        Try
            obvOleDbCommand = New OleDbCommand
            obvOleDbCommand.CommandText = "select * from TestPassword"
            obvOleDbConnection = New OleDbConnection(connStr)
            obvOleDbCommand.Connection = obvOleDbConnection
            obvOleDbConnection.Open()
            obvOleDbDataAdapter = New OleDbDataAdapter
            obvOleDbDataAdapter.SelectCommand = obvOleDbCommand
            obvOleDbDataAdapter.Fill(ds, "TestPassword")
            Return ds.Tables(0)
        Catch ex As Exception
            Throw
        Finally
            obvOleDbConnection.Close()
            obvOleDbConnection.Dispose()
        End Try
    End Function
    Public Function DeleteTest(ByVal TestID As Integer) As Boolean
        Try
            obvOleDbCommand = New OleDbCommand
            obvOleDbCommand.CommandText = "Delete from test_Master where TestID = @TestID"
            obvOleDbCommand.Parameters.AddWithValue("@TestID", TestID)
            obvOleDbConnection = New OleDbConnection(connStr)
            obvOleDbCommand.Connection = obvOleDbConnection
            obvOleDbConnection.Open()
            obvOleDbCommand.ExecuteNonQuery()
            obvOleDbCommand = New OleDbCommand
            obvOleDbCommand.CommandText = "Delete from Test_Details where TESTID = @TestID"
            obvOleDbCommand.Parameters.AddWithValue("@TestID", TestID)
            obvOleDbCommand.Connection = obvOleDbConnection
            obvOleDbCommand.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        Finally
            obvOleDbConnection.Close()
        End Try
    End Function
    Public Function GetTestQuesations(ByVal TestID As Integer) As DataTable
        ds = New DataSet
        Try
            obvOleDbCommand = New OleDbCommand
            If TestID = 0 Then
                obvOleDbCommand.CommandText = "select * from Test_Details "
            Else
                obvOleDbCommand.CommandText = "select * from Test_Details Where TESTID = @TestID"
                obvOleDbCommand.Parameters.AddWithValue("@TestID", TestID)
            End If

            obvOleDbConnection = New OleDbConnection(connStr)
            obvOleDbCommand.Connection = obvOleDbConnection
            obvOleDbConnection.Open()
            obvOleDbDataAdapter = New OleDbDataAdapter
            obvOleDbDataAdapter.SelectCommand = obvOleDbCommand
            obvOleDbDataAdapter.Fill(ds, "test_details")
            Return ds.Tables(0)
        Catch ex As Exception
            Throw
        Finally
            obvOleDbConnection.Close()
            obvOleDbConnection.Dispose()
        End Try
    End Function
End Class
