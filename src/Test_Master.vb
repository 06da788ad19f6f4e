''' <summary>
''' A saved test: its name and how many questions it holds. TestID is the number the database
''' gives it. The fields are public and the properties only pass values through.
''' </summary>
Public Class Test_Master
    Public _TestID As Integer
    Public _TestName As String
    Public _TotalQuestion As Integer

    Public Property TestID() As Integer
        Get
            Return _TestID
        End Get
        Set(ByVal value As Integer)
            _TestID = value
        End Set
    End Property
    Public Property TestName() As String
        Get
            Return _TestName
        End Get
        Set(ByVal value As String)
            _TestName = value
        End Set
    End Property
    Public Property TotalQuestion() As Integer
        Get
            Return _TotalQuestion
        End Get
        Set(ByVal value As Integer)
            _TotalQuestion = value
        End Set
    End Property
End Class
