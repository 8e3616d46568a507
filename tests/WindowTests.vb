Imports Bump_Hoster.My

Public Class WindowTests

    <Fact>
    Public Sub ExitAsksAndSavesThePositionEitherWay()
        Dim main = StartProgram()
        main.Location = New Point(150, 160)
        Click(main.ExitToolStripMenuItem)
        Assert.Equal({"Exit Bump Hoster?"}, Captions)
        Assert.True(main.Visible)
        Assert.Equal(New Point(150, 160), MySettings.Default.WindowPosition)
        Answers.Enqueue(DialogResult.Yes)
        Click(main.ExitToolStripMenuItem2)
        Assert.True(main.IsDisposed)
    End Sub

    <Fact>
    Public Sub ViewMenuTogglesAlwaysOnTopAndTheWindowSize()
        Dim main = StartProgram()
        Click(main.AlwaysOnTopToolStripMenuItem)
        Assert.True(main.TopMost)
        Assert.Equal("Yes", MySettings.Default.AlwaysOnTop)
        Click(main.AlwaysOnTopToolStripMenuItem)
        Assert.False(main.TopMost)
        Assert.Equal("No", MySettings.Default.AlwaysOnTop)
        Click(main.SmallWindowToolStripMenuItem)
        Assert.Equal(main.GroupBox_settings.Left, main.ClientSize.Width)
        Assert.Equal("No", MySettings.Default.ShowHideWindow)
        Click(main.LargeWindowToolStripMenuItem)
        Assert.Equal(main.GroupBox_settings.Right, main.ClientSize.Width)
        Assert.Equal("Yes", MySettings.Default.ShowHideWindow)
    End Sub

    <Fact>
    Public Sub AboutOpensTheAboutBoxAndOkClosesIt()
        Dim main = StartProgram()
        For Each item In {main.AboutBumpToolStripMenuItem, main.AboutBumpHosterToolStripMenuItem1}
            Dim shown As Form = Nothing
            OnDialog = Sub(f)
                           shown = f
                           CType(f, Form2).Button1.PerformClick()
                       End Sub
            Click(item)
            Assert.IsType(Of Form2)(shown)
            Assert.False(shown.Visible)
        Next
    End Sub

End Class
