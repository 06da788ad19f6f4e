''' <summary>
''' Passes test, detail and password requests to a new TestDal for each call, and drops it in
''' Finally, so no data-access state is kept between calls. Insert and Update run in two stages. The
''' detail stage runs only when the master stage reports at least one affected row, and the result
''' is then the detail stage's count. Exceptions caught here are swallowed, so a failed call returns
''' its type's default: 0, False or Nothing.
''' </summary>
Public Class TestBal
    Private DAL As TestDal

    Public Function Insert(ByVal objTestMaster As Test_Master, ByVal objTestDetails As List(Of Test_Details)) As Integer
        ' This is created before Try, so an exception while building TestDal, such as one from
        ' reading its connection string, reaches the caller instead of turning into 0.
        DAL = New TestDal
        Try
            Dim ret As Integer = DAL.Insert_Master(objTestMaster, objTestDetails)
            If ret >= 1 Then
                ' The same list goes to Insert_Detail, which takes the newest master row's TestID
                ' as the test's id. ret becomes the count from the last detail insert, or 0 if
                ' that stage failed before any insert.
                ret = DAL.Insert_Detail(objTestMaster, objTestDetails)
            End If
            Return ret
        Catch ex As Exception

        Finally
            DAL = Nothing
        End Try
    End Function
    Public Function Update(ByVal objTestMaster As Test_Master, ByVal objTestDetails As List(Of Test_Details)) As Integer
        DAL = New TestDal
        Try
            Dim ret As Integer = DAL.Update(objTestMaster, objTestDetails)
            If ret >= 1 Then
                ' DAL.Update gives 0 when no master row has this TestID or the update fails, and
                ' in that case the details are left untouched.
                ret = DAL.Update_Detail(objTestMaster, objTestDetails)
            End If
            Return ret
        Catch ex As Exception

        Finally
            DAL = Nothing
        End Try
    End Function

    Public Function InsertPassword(ByVal Password As String, ByVal HintPassword As String) As Boolean
        DAL = New TestDal
        Dim bRes As Boolean = False
        Try
            bRes = DAL.InsertPassword(Password, HintPassword)
            InsertPassword = bRes
        Catch ex As Exception
            InsertPassword = bRes
        Finally
            DAL = Nothing
        End Try
    End Function

    Public Function DeleteTest(ByVal testID As Integer) As Boolean
        DAL = New TestDal
        Try
            Return DAL.DeleteTest(testID)
        Catch ex As Exception

        Finally
            DAL = Nothing
        End Try
    End Function
    Public Function GetTestMasters() As DataSet
        DAL = New TestDal
        Try
            Return DAL.GetTestMasters()
        Catch ex As Exception

        Finally
            DAL = Nothing
        End Try
    End Function
    Public Function GetTestDetails(ByVal TestID As Integer) As DataSet
        DAL = New TestDal
        Try
            Return DAL.GetTestDetails(TestID)
        Catch ex As Exception

        Finally
            DAL = Nothing
        End Try
    End Function
    Public Function GetTestPassword() As DataTable
        DAL = New TestDal
        Try
            Return DAL.GetTestPassword()
        Catch ex As Exception

        Finally
            DAL = Nothing
        End Try
    End Function
    Public Function GetTestQuesations(ByVal TestID As Integer) As DataTable
        DAL = New TestDal
        Try
            Return DAL.GetTestQuesations(TestID)
        Catch ex As Exception

        Finally
            DAL = Nothing
        End Try
    End Function
End Class
