' Shows an award with the child's name from UserName and prints an image of the whole form.
' GetFormImage copies the window, frame and title bar included, into formImage with the GDI BitBlt
' call. The pd_PrintPage handler then draws that bitmap, so the capture must happen before
' pd.Print runs. pd is created in FrmAward_Load, which must run before the print button is used.
' The exit button closes every other open form, then this one, and then ends the application.
Imports System.Drawing.Printing

Public Class FrmAward
    Dim objFrmAward As FrmAward
    Dim objFrmMain As FrmMain

#Region "Print Sub Routine"

    Private WithEvents pd As PrintDocument
    Private Declare Function BitBlt Lib "gdi32.dll" Alias "BitBlt" (ByVal hdcDest As IntPtr, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As Integer) As Long
    ''' <summary>
    ''' Holds the most recent capture. It is disposed and replaced on each print, so repeated prints
    ''' do not pile up bitmaps.
    ''' </summary>
    Dim formImage As Bitmap
    Private Sub GetFormImage()

        Dim g As Graphics = Me.CreateGraphics()
        If formImage IsNot Nothing Then formImage.Dispose()
        formImage = New Bitmap(Me.Size.Width, Me.Size.Height, g)
        Dim m As Graphics = Graphics.FromImage(formImage)
        Dim dc1 As IntPtr = g.GetHdc
        Dim dc2 As IntPtr = m.GetHdc
        Dim FrameWidth As Integer
        Dim TitlebarHeight As Integer
        ' Border sizes are worked out from the outer and client sizes. For example, a window 316
        ' wide with a client area 300 wide gives FrameWidth 16 and HalfFrame 8. A window 339 high
        ' with a client area 300 high gives TitlebarHeight 39 and TitleOffset 31. The negative
        ' source origin moves the copy from the client corner to the window's outer corner.
        FrameWidth = Me.Width - Me.ClientRectangle.Width
        TitlebarHeight = Me.Height - Me.ClientRectangle.Height
        Dim HalfFrame As Integer = FrameWidth \ 2
        Dim TitleOffset As Integer = TitlebarHeight - HalfFrame
        BitBlt(dc2, 0, 0, Me.ClientRectangle.Width + FrameWidth, Me.ClientRectangle.Height + TitlebarHeight, dc1, -HalfFrame, -TitleOffset, CopyPixelOperation.SourceCopy)
        ' Each HDC is released before its Graphics is disposed, because a Graphics cannot draw
        ' while its HDC is held.
        g.ReleaseHdc(dc1)
        m.ReleaseHdc(dc2)
        g.Dispose()
        m.Dispose()

    End Sub

    Private Sub btn_printAward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_printAward.Click
        GetFormImage()

        ' Binding the dialog to pd makes the chosen printer apply to pd. Printing happens only
        ' when the user confirms with OK.
        PrintDialog1.Document = pd
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            pd.Print()
            btn_exit.Visible = True
            btn_printAward.Visible = True
        End If
    End Sub


    Private Sub btn_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_exit.Click
        Dim intIndex As Integer
        ' The loop counts down because closing a form removes it from OpenForms and shifts the
        ' later indexes. This form is skipped so it closes last.
        For intIndex = My.Application.OpenForms.Count - 1 To 0 Step -1
            If Not My.Application.OpenForms.Item(intIndex) Is Me Then
                My.Application.OpenForms.Item(intIndex).Close()
            End If
        Next
        Me.Close()
        Application.Exit()
    End Sub

    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pd.PrintPage
        ' HasMorePages stays False, so exactly one page prints, with the bitmap at offset 100,100.
        e.Graphics.DrawImage(formImage, 100, 100)
    End Sub

    Private Sub FrmAward_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbl_ChildName.Text = UserName
        pd = New PrintDocument()
        Me.StartPosition = FormStartPosition.CenterScreen

    End Sub

#End Region

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Closes this form, then shows a new FrmMain.
        Me.Close()
        objFrmMain = New FrmMain
        objFrmMain.Show()
    End Sub
End Class
