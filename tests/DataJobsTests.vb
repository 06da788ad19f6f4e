''' <summary>
''' Checks TestBal's data jobs against the empty database FreshDatabase gives each test: saving a
''' test with its words, renaming and rewording it, deleting it with its words, storing a password
''' and hint, and loading one test's questions or every test's. Tests save through SaveTest, which
''' numbers the words from 1 and names each picture after its word, and compare words through Words,
''' in the order the rows come back.
''' </summary>
Public Class DataJobsTests
    Inherits FreshDatabase

    <Fact>
    Public Sub SavesANewTestWithItsWordsAndListsIt()
        Dim testId As Integer = SaveTest("Animals", "cat", "dog")

        ' Single holds only because each test starts from an empty database; a second master row
        ' would make it throw.
        Dim master As DataRow = BAL.GetTestMasters().Tables(0).Rows.Cast(Of DataRow)().Single()
        Assert.Equal(testId, Convert.ToInt32(master("TestID")))
        Assert.Equal("Animals", master("TestName"))
        Assert.Equal(2, Convert.ToInt32(master("TotalQuestion")))
        Assert.Equal({"cat", "dog"}, Words(BAL.GetTestQuesations(testId)))
    End Sub

    <Fact>
    Public Sub EditsATestsNameAndWords()
        Dim testId As Integer = SaveTest("Animals", "cat", "dog")
        Dim master As New callaNor.Test_Master() With {.TestID = testId, .TestName = "Pets", .TotalQuestion = 2}

        ' Update is expected to report one changed master row, while both words are replaced.
        Assert.Equal(1, BAL.Update(master, Questions("kitten", "puppy")))

        Assert.Equal("Pets", BAL.GetTestMasters().Tables(0).Rows(0)("TestName"))
        Assert.Equal({"kitten", "puppy"}, Words(BAL.GetTestQuesations(testId)))
    End Sub

    <Fact>
    Public Sub DeletesATestWithItsWords()
        Dim kept As Integer = SaveTest("Colours", "red")
        Dim deleted As Integer = SaveTest("Animals", "cat", "dog")

        Assert.True(BAL.DeleteTest(deleted))

        Assert.Equal({kept}, BAL.GetTestMasters().Tables(0).Rows.Cast(Of DataRow)().Select(Function(row) Convert.ToInt32(row("TestID"))))
        ' The deleted test's question rows must go with its master row, while the kept test keeps
        ' its own.
        Assert.Empty(BAL.GetTestDetails(deleted).Tables(0).Rows)
        Assert.Equal({"red"}, Words(BAL.GetTestQuesations(kept)))
    End Sub

    <Fact>
    Public Sub SavesAPasswordAndReadsItBack()
        Assert.True(BAL.InsertPassword("secret", "my dog"))

        Dim saved As DataRow = BAL.GetTestPassword().Rows.Cast(Of DataRow)().Single()
        Assert.Equal("secret", saved("Password"))
        Assert.Equal("my dog", saved("HintPassword"))
    End Sub

    <Fact>
    Public Sub LoadsATestsQuestionsOrAllTestsQuestions()
        Dim animals As Integer = SaveTest("Animals", "cat", "dog")
        SaveTest("Colours", "red")

        Assert.Equal({"cat", "dog"}, Words(BAL.GetTestQuesations(animals)))
        ' The value 0 is expected to load every test's questions, here Animals' two words followed
        ' by Colours' one.
        Assert.Equal({"cat", "dog", "red"}, Words(BAL.GetTestQuesations(0)))
    End Sub
End Class
