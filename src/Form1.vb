''' <summary>
''' Downloads a changelog and a version file into the working directory, shows the changelog in
''' TextBox1 and the fetched version beside the running one, and hands off to Form2. Load deletes
''' each local copy before downloading, so a failed download leaves no file and the matching
''' File.Exists branch is skipped. The End menu item hides the form and closes it after a timer.
''' </summary>
Public Class Form1

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, CalcToolStripMenuItem.Click
        Form2.Show()
        Me.Close()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' File.Delete does not throw when the file is absent, so this also covers the first run.
        IO.File.Delete("changelog.txt")

        Try
            My.Computer.Network.DownloadFile("http://updates.example/updates/calculator01/changelogs/changelog.txt", "changelog.txt")
        Catch ex As Exception
            MessageBox.Show("Changelog konnte nicht heruntergeladen werden.", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.TextBox1.Enabled = False
            Me.TextBox1.Text = "Unable to load Changelog."
        End Try

        If IO.File.Exists("changelog.txt") Then
            Dim fs_changelog As New IO.FileStream("changelog.txt", IO.FileMode.Open)
            Dim sr_changelog As New IO.StreamReader(fs_changelog)
            Dim changelogLine As String
            Me.TextBox1.Clear()

            ' Peek returns -1 only at end of stream; every line, including the last, gets a
            ' vbNewLine appended.
            Do While sr_changelog.Peek() <> -1
                changelogLine = sr_changelog.ReadLine()
                Me.TextBox1.Text &= changelogLine & vbNewLine
            Loop

            sr_changelog.Close()
        End If

        ' Saves whatever TextBox1 holds at this point: the changelog text, or the failure message.
        My.Settings.version = TextBox1.Text
        My.Settings.Save()
        IO.File.Delete("version.txt")

        Try
            My.Computer.Network.DownloadFile("http://updates.example/updates/calculator01/changelogs/version.txt", "version.txt")
        Catch ex As Exception
            lblvers2.Text = "(Unavailable)"
        End Try

        If IO.File.Exists("version.txt") Then
            Dim fs As New IO.FileStream("version.txt", IO.FileMode.Open)
            Dim sr As New IO.StreamReader(fs)
            Dim line As String
            lblvers2.Text = ""

            Do While sr.Peek() <> -1
                line = sr.ReadLine()
                ' Each line of version.txt adds another header-and-value pair, while lblvers is
                ' simply reassigned on every pass.
                Me.lblvers2.Text &= "Aktuelle" & vbNewLine & line & vbNewLine
                Me.lblvers.Text = "Ihre" & vbNewLine & "v" & Application.ProductVersion
            Loop

            sr.Close()
        End If

    End Sub

    Private Sub EndToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EndToolStripMenuItem.Click
        NotifyIcon2.ShowBalloonTip(3000, "Info", "Anwendung geschlossen.", ToolTipIcon.Info)
        ' Closing disposes the tray icon and its balloon, so the form only hides until the balloon's
        ' time is up.
        Me.Hide()
        ' Passing components adds the timer to the form's container so it is disposed with the
        ' form; the interval matches the balloon's 3000 ms.
        Dim closeTimer As New Timer(Me.components) With {.Interval = 3000}
        AddHandler closeTimer.Tick, Sub() Me.Close()
        closeTimer.Start()
    End Sub
End Class
