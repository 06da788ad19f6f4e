Imports System.Reflection

''' <summary>
''' The screens as the program opens them, on the display that xvfb-run gives.
''' </summary>
Public Class ScreenTests
    Inherits FreshDatabase

    Private Shared Function Find(ByVal form As Form, ByVal name As String) As Control
        Return form.Controls.Find(name, True).Single()
    End Function

    <Fact>
    Public Sub TestScreenShowsTheWordsPictureFromImages()
        Dim picture As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".png")
        Using bitmap As New Bitmap(40, 30)
            Graphics.FromImage(bitmap).Clear(Color.Red)
            bitmap.Save(picture)
        End Using
        Dim stored As String = Path.Combine(Application.StartupPath, "Images", Path.GetFileName(picture))
        Directory.CreateDirectory(Path.GetDirectoryName(stored))
        Dim master As New callaNor.Test_Master() With {.TestName = "Animals", .TotalQuestion = 1}
        Dim question As New callaNor.Test_Details() With {.QuestionNumber = 1, .WordName = "cat", .path = picture, .ImageName = Path.GetFileName(picture)}
        Try
            BAL.Insert(master, New List(Of callaNor.Test_Details) From {question})
            callaNor.Test_Name.TestId = master.TestID
            callaNor.Test_Name.Alltest = False

            Dim screen As New callaNor.FrmTest()
            screen.Show()

            Dim shown As Bitmap = CType(CType(Find(screen, "PictureBox1"), PictureBox).Image, Bitmap)
            Assert.Equal(Color.Red.ToArgb(), shown.GetPixel(20, 15).ToArgb())
        Finally
            File.Delete(stored)
            File.Delete(picture)
        End Try
    End Sub

    <Theory>
    <InlineData(2, True)>
    <InlineData(1, False)>
    Public Sub FinishScreenOffersTheAwardOnlyForAPerfectScore(ByVal rightAnswers As Integer, ByVal perfect As Boolean)
        callaNor.Test_Name.UserName = "Sam"
        callaNor.Test_Name.Rightanswer = rightAnswers
        callaNor.Test_Name.TotalQues = 2

        Dim finish As New callaNor.FrmFinish()
        finish.Show()

        Assert.Equal("YOU GOT " & rightAnswers & " OUT OF 2 RIGHT!!!", Find(finish, "lbl_score").Text)
        Assert.Equal(perfect, Find(finish, "Btn_award").Visible)
        Assert.Equal(Not perfect, Find(finish, "btn_exit").Visible)
    End Sub

    <Fact>
    Public Sub DeleteAsksForTheLatestPassword()
        BAL.InsertPassword("old", "first hint")
        BAL.InsertPassword("new", "second hint")
        callaNor.Test_Name.CorrPass = False

        Dim ask As New callaNor.FrmDeletePassword()
        ask.Show()
        Find(ask, "txt_password").Text = "new"
        CType(Find(ask, "btn_ok"), Button).PerformClick()

        Assert.True(callaNor.Test_Name.CorrPass)
    End Sub

    <Fact>
    Public Sub AwardCaptureHoldsTheFormsPixels()
        callaNor.Test_Name.UserName = "Sam"
        Dim award As New callaNor.FrmAward()
        award.Show()
        award.Refresh()
        Application.DoEvents()

        GetType(callaNor.FrmAward).GetMethod("GetFormImage", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(award, Nothing)

        Dim captured As Bitmap = CType(GetType(callaNor.FrmAward).GetField("formImage", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(award), Bitmap)
        Dim name As Rectangle = Find(award, "lbl_ChildName").Bounds
        Dim pixels As List(Of Color) = (From x In Enumerable.Range(name.Left, name.Width) From y In Enumerable.Range(name.Top, name.Height) Select captured.GetPixel(x, y)).ToList()
        ' The label's white ground, and the dark letters of the name drawn on it.
        Assert.Contains(pixels, Function(pixel) pixel.ToArgb() = Color.White.ToArgb())
        Assert.Contains(pixels, Function(pixel) pixel.A = 255 AndAlso pixel.GetBrightness() < 0.3)
    End Sub
End Class
