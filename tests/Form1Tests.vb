Public Class Form1Tests

    ' Form1's default instance, as My.MyApplication.OnCreateMainForm makes the main form.
    Private ReadOnly main As sinfestGetter.Form1 = Global.sinfestGetter.My.MyProject.Forms.Form1

    <Fact>
    Public Sub StartOpensTitledWithBreakHidden()
        main.Show()
        Assert.Equal("sinfestGetter v0.3", main.Text)
        Assert.False(main.btnBreak.Visible)
        main.Close()
    End Sub

    <Fact>
    Public Sub ExitClosesTheMainForm()
        main.Show()
        main.ExitToolStripMenuItem.PerformClick()
        Assert.True(main.IsDisposed)
    End Sub
End Class
