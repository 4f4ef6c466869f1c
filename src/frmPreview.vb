''' <summary>
''' Shows the file named by Form1.fileName in pbxM and sizes the window from the screen height. If
''' the file can't be read, it shows a message and closes.
''' </summary>
Public Class frmPreview

    Dim screenHeight As Integer = Screen.PrimaryScreen.Bounds.Height

    Private Sub frmPreview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Today's sinfest - " & Form1.fileName
        Try
            ' ReadAllBytes copies the whole file into memory, so the image doesn't depend on the
            ' file staying open. Reading a 404-tagged name fails and goes to the Catch.
            pbxM.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(Form1.fileName)))
            Dim imgHeight As Integer = pbxM.Image.Height
            Dim imgWidth As Integer = pbxM.Image.Width

            If imgHeight - 40 > screenHeight Then
                imgHeight = screenHeight - 70
            End If
            pbxM.Width = imgWidth
            pbxM.Height = pbxM.Image.Height

            ' The window height follows the screen height, not the image height.
            Me.Height = screenHeight - 150
            Me.Width = Me.Width + 10
        Catch ex As Exception
            MsgBox("No sinfest today", MsgBoxStyle.Critical)
            Me.Close()
        End Try

    End Sub


    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub
End Class
