''' <summary>
''' Keeps test-session state that the whole program shares. Because this is a Module, each field and
''' property exists once, and every caller sees the same values. Each property reads or writes its
''' public backing field unchanged, so using the field directly reaches the same value. Strings
''' start as Nothing, integers as 0 and flags as False until some caller sets them.
''' </summary>
Public Module Test_Name
    Public _userName As String  ' variable name holds user name
    Public _testId As Integer
    Public _testName As String
    Public _password As String
    Public _hintPassword As String
    ''' <summary>
    ''' These flags get their False starting values once, when the module is first used; nothing
    ''' here resets them, so code that starts a new test must clear them itself.
    ''' </summary>
    Public _alltest As Boolean = False ' True if begin test without selecting any test
    Public _corrPass As Boolean = False ' True if answer question with correct password
    Public _editSave As Boolean = False ' True if edited and saved test name or password
    Public _TestAnswer As Boolean = False ' True if the last answer was right
    ''' <summary>
    ''' Nothing in this module changes this counter or its total below, so both keep their values
    ''' from one test to the next unless a caller resets them.
    ''' </summary>
    Public _rightanswer As Integer  ' number of the right answers
    Public _totalQues As Integer ' total questions of the test 

    Public Property UserName() As String
        Get
            Return _userName
        End Get
        Set(ByVal Value As String)
            _userName = Value
        End Set
    End Property

    Public Property TestName() As String
        Get
            Return _testName
        End Get
        Set(ByVal Value As String)
            _testName = Value
        End Set
    End Property
    Public Property Password() As String
        Get
            Return _password
        End Get
        Set(ByVal Value As String)
            _password = Value
        End Set
    End Property
    Public Property HintPassword() As String
        Get
            Return _hintPassword
        End Get
        Set(ByVal Value As String)
            _hintPassword = Value
        End Set
    End Property
    Public Property EditSave() As Boolean
        Get
            Return _editSave
        End Get
        Set(ByVal Value As Boolean)
            _editSave = Value
        End Set
    End Property
    Public Property TestAnswer() As Boolean
        Get
            Return _TestAnswer
        End Get
        Set(ByVal Value As Boolean)
            _TestAnswer = Value
        End Set
    End Property
    Public Property CorrPass() As Boolean
        Get
            Return _corrPass
        End Get
        Set(ByVal Value As Boolean)
            _corrPass = Value
        End Set
    End Property

    Public Property Alltest() As Boolean
        Get
            Return _alltest
        End Get
        Set(ByVal Value As Boolean)
            _alltest = Value
        End Set
    End Property
    Public Property Rightanswer() As Integer
        Get
            Return _rightanswer
        End Get
        Set(ByVal Value As Integer)
            _rightanswer = Value
        End Set
    End Property
    Public Property TotalQues() As Integer
        Get
            Return _totalQues
        End Get
        Set(ByVal Value As Integer)
            _totalQues = Value
        End Set
    End Property
    ''' <summary>
    ''' TestId and TestName are stored separately and nothing here keeps them consistent, so setting
    ''' one does not update the other.
    ''' </summary>
    Public Property TestId() As Integer
        Get
            Return _testId
        End Get
        Set(ByVal Value As Integer)
            _testId = Value
        End Set
    End Property

End Module
