Public Class Form1Tests
    Implements IClassFixture(Of StubSite), IDisposable

    Private ReadOnly site As StubSite
    ''' <summary>
    ''' Each test instance gets its own random folder, so files saved by one test never appear in
    ''' another.
    ''' </summary>
    Private ReadOnly saved As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
    ' Form1's default instance, as My.MyApplication.OnCreateMainForm makes the main form.
    Private ReadOnly main As sinfestGetter.Form1 = Global.sinfestGetter.My.MyProject.Forms.Form1

    Public Sub New(ByVal site As StubSite)
        Me.site = site
        IO.Directory.CreateDirectory(saved)
        ' What Save to sets once its folder dialog is answered.
        main.path = saved & IO.Path.DirectorySeparatorChar
        main.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        main.Dispose()
    End Sub

    ' The file name that a download for the day saves to.
    Private Function Name(ByVal day As Date) As String
        ' For 2000-01-17 this gives saved, a separator, then sinfest2000-01-17.gif.
        Return saved & IO.Path.DirectorySeparatorChar & "sinfest" & Format(day, "yyyy-MM-dd") & ".gif"
    End Function

    ' The names listed, today's first; the list begins with an empty line.
    Private Function Listed() As String()
        Return main.txtMain.Lines.Skip(1).ToArray()
    End Function

    <Fact>
    Public Sub StartOpensTitledWithBreakHidden()
        Assert.Equal("sinfestGetter v0.3", main.Text)
        Assert.False(main.btnBreak.Visible)
    End Sub

    <Fact>
    Public Sub ExitClosesTheMainForm()
        main.ExitToolStripMenuItem.PerformClick()
        Assert.True(main.IsDisposed)
    End Sub

    <Fact>
    Public Sub SaveToKeepsTheFolderWhenItsDialogIsCancelled()
        Dim before As String = main.path
        ' The modal dialog keeps pumping messages, so this timer still ticks while PerformClick
        ' waits for the dialog.
        Using cancel As New Timer With {.Interval = 500, .Enabled = True}
            ' Closes the folder dialog's window, as its Cancel button does.
            AddHandler cancel.Tick, Sub() Application.OpenForms.Cast(Of Form)().Last().Close()
            main.btnPath.PerformClick()
        End Using
        Assert.Equal(before, main.path)
    End Sub

    <Fact>
    Public Sub GetTodaySavesTheStripAndPreviewsIt()
        site.Serve(Today)
        main.btnGetToday.PerformClick()
        Assert.Equal({Name(Today)}, Listed())
        Assert.True(IO.File.Exists(Name(Today)))
        Dim preview As sinfestGetter.frmPreview = Global.sinfestGetter.My.MyProject.Forms.frmPreview
        Assert.Equal("Today's sinfest - " & Name(Today), preview.Text)
        ' Width 40 is that of the bitmap StubSite.Serve writes, so the preview holds the served
        ' strip.
        Assert.Equal(40, preview.pbxM.Image.Width)
        preview.Close()
    End Sub

    <Fact>
    Public Sub GetWeekListsSevenDaysAndMarksTheMissing()
        site.Serve(Today.AddDays(-2))
        main.btnGetWeek.PerformClick()
        Dim names() As String = Listed()
        Assert.Equal(7, names.Length)
        Assert.Equal(Name(Today.AddDays(-2)), names(2))
        Assert.True(IO.File.Exists(Name(Today.AddDays(-2))))
        Assert.Equal(Name(Today.AddDays(-6)) & "    404", names(6))
        Assert.False(IO.File.Exists(Name(Today.AddDays(-6))))
    End Sub

    <Fact>
    Public Sub GetMonthStopsBeforeTheSameDayLastMonth()
        ' Only the last name is checked, because strips served by earlier tests stay in the shared
        ' folder.
        main.btnGetMonth.PerformClick()
        Dim names() As String = Listed()
        ' On March 15 of a non-leap year, February 15 is 28 days back, so 28 names end at February
        ' 16.
        Assert.Equal((Today - Today.AddMonths(-1)).Days, names.Length)
        Assert.Equal(Name(Today.AddMonths(-1).AddDays(1)) & "    404", names.Last())
    End Sub

    <Fact>
    Public Sub GetAllReachesTheArchiveStart()
        site.Serve(#1/17/2000#)
        main.btnGet.PerformClick()
        Dim names() As String = Listed()
        ' Both ends are listed, so 2000-01-17 to 2000-01-19 gives 2 days plus 1, which is 3 names.
        Assert.Equal((Today - #1/17/2000#).Days + 1, names.Length)
        Assert.Equal(Name(#1/17/2000#), names.Last())
        Assert.True(IO.File.Exists(Name(#1/17/2000#)))
    End Sub
End Class
