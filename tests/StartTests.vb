''' <summary>
''' Checks the shown main window: it becomes Form1.main, is 900 wide, has two chart series, a
''' visible status label and picture, and a title matching Label7.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub MainWindowShowsChartStatusAndPicture()
        Dim board As New Board()
        Try
            board.Form.Show()
            Application.DoEvents()
            Assert.Same(board.Form, Form1.main)
            Assert.True(board.Form.Visible)
            Assert.Equal(900, board.Form.Width)
            Assert.Equal(2, board.Form.Chart1.Series.Count)
            Assert.True(board.Form.LB_CONNECTION.Visible)
            Assert.True(board.Form.PictureBox1.Visible)
            Assert.Equal(board.Form.Text, board.Form.Label7.Text)
        Finally
            board.Close()
        End Try
    End Sub
End Class
