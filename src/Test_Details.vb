''' <summary>
''' Holds one question's record as plain data: a test ID, a question number, a word, a path and an
''' image name. Each value sits in a public field, and a matching property reads or writes that same
''' field unchanged, so writing through either one gives the same stored result.
''' </summary>
Public Class Test_Details
    Public _TestID As Integer
    Public _QuestionNumber As Integer
    Public _WordName As String
    ''' <summary>
    ''' Stays Nothing until set, and no property here checks it, so callers must not assume the path
    ''' is present or valid.
    ''' </summary>
    Public _path As String
    Public _ImageName As String

    Public Property TestID() As Integer
        Get
            Return _TestID
        End Get
        Set(ByVal value As Integer)
            _TestID = value
        End Set
    End Property
    Public Property QuestionNumber() As Integer
        Get
            Return _QuestionNumber
        End Get
        Set(ByVal Value As Integer)
            _QuestionNumber = Value
        End Set
    End Property
    Public Property WordName() As String
        Get
            Return _WordName
        End Get
        Set(ByVal value As String)
            _WordName = value
        End Set
    End Property

    Public Property path() As String
        Get
            Return _path
        End Get
        Set(ByVal value As String)
            _path = value
        End Set
    End Property
    Public Property ImageName() As String
        Get
            Return _ImageName
        End Get
        Set(ByVal value As String)
            _ImageName = value
        End Set
    End Property
End Class
