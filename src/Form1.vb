' Downloads one daily comic GIF per day from a web archive, walking backward from today until it
' reaches the date held in firstDate. Each button sets firstDate and then calls getM. getM names
' the files from the shared fields filDato, dayOffset and path, logs each name to txtMain, and
' resets filDato and dayOffset when it finishes. The today button then opens frmPreview, which
' reads the last value of fileName.
Imports System.Net

Public Class Form1

    ''' <summary>
    ''' filDato is the date being fetched, in yyyy-MM-dd form; getM compares it as text with
    ''' firstDate, so both must use this exact format.
    ''' </summary>
    Dim filDato As String = Format(Today(), "yyyy-MM-dd")
    Dim firstDate As String = "2000-01-17"
    Dim urlString As String
    Public fileName As String
    Public minDate As String = firstDate
    Public maxDate As String = filDato
    Public path As String = System.Environment.GetFolderPath(Environment.SpecialFolder.MyPictures) + IO.Path.DirectorySeparatorChar
    ''' <summary>
    ''' dayOffset counts days back from today; getM sets it back to zero so the next run starts at
    ''' today again.
    ''' </summary>
    Dim dayOffset As Integer

    Private Sub btnGet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGet.Click

        ' Other buttons overwrite firstDate, so restore the day before the archive start, as getM
        ' stops before firstDate.
        firstDate = "2000-01-16"
        getM()

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "sinfestGetter v0.3"
        btnBreak.Visible = False

    End Sub

    
    Private Sub btnPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPath.Click

        If folderDialog.ShowDialog() <> DialogResult.OK Then Exit Sub
        path = folderDialog.SelectedPath
        ' path must end in a directory separator because fileName appends to it directly.
        path = path & IO.Path.DirectorySeparatorChar

    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        MsgBox("sinfestGetter v0.3" & vbNewLine & _
      "By Kari Holm" & vbNewLine & "Based on mGetter")
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The loop stops when filDato equals firstDate, so the firstDate day is never fetched; if path
    ''' is empty, a folder must be chosen first.
    ''' </summary>
    Private Sub getM()

        If path = "" Then
            If folderDialog.ShowDialog() <> DialogResult.OK Then Exit Sub
            path = folderDialog.SelectedPath
            path = path & IO.Path.DirectorySeparatorChar
        End If
        Do While filDato <> firstDate
            urlString = _
              "http://www.sinfest.net/comikaze/comics/" & filDato & ".gif"
            fileName = path & "sinfest" & filDato & ".gif"

            Dim client As New WebClient
            Try
                client.DownloadFile(urlString, fileName)


            Catch ex As Exception
                ' Any download failure only tags the logged name with 404, and the loop moves on
                ' to the previous day.
                fileName = fileName & "    404"
            End Try

            ' Example with the week button: filDato goes from today to today-1 and onward; after
            ' today-6 is fetched it becomes today-7, which equals firstDate, so seven files are
            ' fetched.
            dayOffset = dayOffset - 1
            filDato = Format(Today.AddDays(dayOffset), "yyyy-MM-dd")
            txtMain.AppendText(vbNewLine & fileName)
        Loop
        filDato = Format(Today(), "yyyy-MM-dd")

        dayOffset = 0
    End Sub

    Private Sub btnGetToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetToday.Click
        ' Setting firstDate to yesterday fetches only today, so fileName is left pointing at
        ' today's file for frmPreview; after a failure it carries the 404 tag.
        firstDate = Format(Today().AddDays(-1), "yyyy-MM-dd")
        getM()
        frmPreview.Show()
    End Sub

    Private Sub btnGetWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetWeek.Click
        firstDate = Format(Today().AddDays(-7), "yyyy-MM-dd")
        getM()
    End Sub

    Private Sub btnGetMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetMonth.Click
        firstDate = Format(Today().AddMonths(-1), "yyyy-MM-dd")
        getM()
    End Sub
End Class
